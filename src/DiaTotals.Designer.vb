<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaTotals
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.vueltas = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Meta = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.Monedas = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TransacctionQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Debit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DebitQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Credit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TotalDebitMachine = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CreditQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.EcomQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TotalEcom = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cashbacktotal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CashbackQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Tips = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Billetes = New DevComponents.DotNetBar.PanelEx()
        Me.TotalCash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CashQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cheque = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ChequeQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GifCard = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GifCardQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Surplus = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TotalMoney = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TotalDisccounts = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.InitialCash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DisccountQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CurrentCash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Hora = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Monedas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Billetes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.vueltas)
        Me.PanelEx1.Controls.Add(Me.DataGridView1)
        Me.PanelEx1.Controls.Add(Me.Meta)
        Me.PanelEx1.Controls.Add(Me.Monedas)
        Me.PanelEx1.Controls.Add(Me.Billetes)
        Me.PanelEx1.Controls.Add(Me.Hora)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1876, 1176)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 149
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1756, 1071)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 186
        Me.PictureBox3.TabStop = False
        '
        'vueltas
        '
        Me.vueltas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.vueltas.AutoSize = True
        Me.vueltas.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vueltas.ForeColor = System.Drawing.Color.White
        Me.vueltas.Location = New System.Drawing.Point(12, 1039)
        Me.vueltas.Name = "vueltas"
        Me.vueltas.Size = New System.Drawing.Size(22, 24)
        Me.vueltas.TabIndex = 167
        Me.vueltas.Text = "1"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CausesValidation = False
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView1.Location = New System.Drawing.Point(986, 103)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowTemplate.Height = 45
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(860, 500)
        Me.DataGridView1.TabIndex = 166
        '
        'Meta
        '
        Me.Meta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Meta.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Meta.BackgroundStyle.BorderColor = System.Drawing.Color.Yellow
        Me.Meta.BackgroundStyle.BorderColor2 = System.Drawing.Color.DarkOrange
        Me.Meta.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Meta.BackgroundStyle.BorderLeftColor = System.Drawing.Color.Yellow
        Me.Meta.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Meta.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Meta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Meta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Meta.ForeColor = System.Drawing.Color.Yellow
        Me.Meta.Location = New System.Drawing.Point(40, 1028)
        Me.Meta.Name = "Meta"
        Me.Meta.Size = New System.Drawing.Size(1817, 37)
        Me.Meta.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Meta.TabIndex = 165
        Me.Meta.TextVisible = True
        '
        'Monedas
        '
        Me.Monedas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Monedas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Monedas.CanvasColor = System.Drawing.Color.Transparent
        Me.Monedas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Monedas.Controls.Add(Me.Panel1)
        Me.Monedas.Controls.Add(Me.EcomQty)
        Me.Monedas.Controls.Add(Me.TotalEcom)
        Me.Monedas.Controls.Add(Me.Label9)
        Me.Monedas.Controls.Add(Me.Cashbacktotal)
        Me.Monedas.Controls.Add(Me.CashbackQty)
        Me.Monedas.Controls.Add(Me.Tips)
        Me.Monedas.Controls.Add(Me.Label28)
        Me.Monedas.Controls.Add(Me.Label13)
        Me.Monedas.Controls.Add(Me.Label18)
        Me.Monedas.DisabledBackColor = System.Drawing.Color.Empty
        Me.Monedas.Location = New System.Drawing.Point(484, 91)
        Me.Monedas.Name = "Monedas"
        Me.Monedas.Size = New System.Drawing.Size(435, 603)
        Me.Monedas.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Monedas.Style.BackColor1.Alpha = CType(0, Byte)
        Me.Monedas.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.Monedas.Style.BackColor2.Alpha = CType(0, Byte)
        Me.Monedas.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.Monedas.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.Monedas.Style.CornerDiameter = 35
        Me.Monedas.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Monedas.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.Monedas.Style.GradientAngle = 90
        Me.Monedas.TabIndex = 164
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.TransacctionQty)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Debit)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.DebitQty)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Credit)
        Me.Panel1.Controls.Add(Me.TotalDebitMachine)
        Me.Panel1.Controls.Add(Me.CreditQty)
        Me.Panel1.Location = New System.Drawing.Point(11, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(415, 265)
        Me.Panel1.TabIndex = 222
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(120, 14)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 19)
        Me.Label10.TabIndex = 219
        Me.Label10.Text = "Interac Machine"
        '
        'TransacctionQty
        '
        Me.TransacctionQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TransacctionQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TransacctionQty.Border.BackColor = System.Drawing.Color.White
        Me.TransacctionQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TransacctionQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TransacctionQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TransacctionQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TransacctionQty.Border.Class = "TextBoxBorder"
        Me.TransacctionQty.Border.CornerDiameter = 15
        Me.TransacctionQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TransacctionQty.DisabledBackColor = System.Drawing.Color.White
        Me.TransacctionQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TransacctionQty.ForeColor = System.Drawing.Color.Black
        Me.TransacctionQty.Location = New System.Drawing.Point(214, 52)
        Me.TransacctionQty.Name = "TransacctionQty"
        Me.TransacctionQty.PreventEnterBeep = True
        Me.TransacctionQty.Size = New System.Drawing.Size(186, 35)
        Me.TransacctionQty.TabIndex = 211
        Me.TransacctionQty.Text = "1550.50"
        Me.TransacctionQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(8, 57)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 19)
        Me.Label15.TabIndex = 191
        Me.Label15.Text = "Transactions"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 19)
        Me.Label8.TabIndex = 178
        Me.Label8.Text = "Credit"
        '
        'Debit
        '
        Me.Debit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Debit.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Debit.Border.BackColor = System.Drawing.Color.White
        Me.Debit.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Debit.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Debit.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Debit.Border.Class = "TextBoxBorder"
        Me.Debit.Border.CornerDiameter = 15
        Me.Debit.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Debit.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Debit.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Debit.DisabledBackColor = System.Drawing.Color.White
        Me.Debit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Debit.ForeColor = System.Drawing.Color.Black
        Me.Debit.Location = New System.Drawing.Point(271, 154)
        Me.Debit.Name = "Debit"
        Me.Debit.PreventEnterBeep = True
        Me.Debit.Size = New System.Drawing.Size(129, 35)
        Me.Debit.TabIndex = 218
        Me.Debit.Text = "1550.50"
        Me.Debit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 154)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 19)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Debit"
        '
        'DebitQty
        '
        Me.DebitQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DebitQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.DebitQty.Border.BackColor = System.Drawing.Color.White
        Me.DebitQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DebitQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DebitQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DebitQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DebitQty.Border.Class = "TextBoxBorder"
        Me.DebitQty.Border.CornerDiameter = 15
        Me.DebitQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.DebitQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.DebitQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.DebitQty.DisabledBackColor = System.Drawing.Color.White
        Me.DebitQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DebitQty.ForeColor = System.Drawing.Color.Black
        Me.DebitQty.Location = New System.Drawing.Point(214, 154)
        Me.DebitQty.Name = "DebitQty"
        Me.DebitQty.PreventEnterBeep = True
        Me.DebitQty.Size = New System.Drawing.Size(65, 35)
        Me.DebitQty.TabIndex = 217
        Me.DebitQty.Text = "1550.50"
        Me.DebitQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(8, 203)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(158, 19)
        Me.Label11.TabIndex = 182
        Me.Label11.Text = "Total Debit Machine"
        '
        'Credit
        '
        Me.Credit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Credit.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Credit.Border.BackColor = System.Drawing.Color.White
        Me.Credit.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Credit.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Credit.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Credit.Border.Class = "TextBoxBorder"
        Me.Credit.Border.CornerDiameter = 15
        Me.Credit.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Credit.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Credit.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Credit.DisabledBackColor = System.Drawing.Color.White
        Me.Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Credit.ForeColor = System.Drawing.Color.Black
        Me.Credit.Location = New System.Drawing.Point(271, 104)
        Me.Credit.Name = "Credit"
        Me.Credit.PreventEnterBeep = True
        Me.Credit.Size = New System.Drawing.Size(129, 35)
        Me.Credit.TabIndex = 216
        Me.Credit.Text = "1550.50"
        Me.Credit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalDebitMachine
        '
        Me.TotalDebitMachine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalDebitMachine.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalDebitMachine.Border.BackColor = System.Drawing.Color.White
        Me.TotalDebitMachine.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDebitMachine.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDebitMachine.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDebitMachine.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDebitMachine.Border.Class = "TextBoxBorder"
        Me.TotalDebitMachine.Border.CornerDiameter = 15
        Me.TotalDebitMachine.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalDebitMachine.DisabledBackColor = System.Drawing.Color.White
        Me.TotalDebitMachine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TotalDebitMachine.ForeColor = System.Drawing.Color.Black
        Me.TotalDebitMachine.Location = New System.Drawing.Point(214, 203)
        Me.TotalDebitMachine.Name = "TotalDebitMachine"
        Me.TotalDebitMachine.PreventEnterBeep = True
        Me.TotalDebitMachine.Size = New System.Drawing.Size(186, 35)
        Me.TotalDebitMachine.TabIndex = 212
        Me.TotalDebitMachine.Text = "1550.50"
        Me.TotalDebitMachine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CreditQty
        '
        Me.CreditQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CreditQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.CreditQty.Border.BackColor = System.Drawing.Color.White
        Me.CreditQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CreditQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CreditQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CreditQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CreditQty.Border.Class = "TextBoxBorder"
        Me.CreditQty.Border.CornerDiameter = 15
        Me.CreditQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CreditQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CreditQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CreditQty.DisabledBackColor = System.Drawing.Color.White
        Me.CreditQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CreditQty.ForeColor = System.Drawing.Color.Black
        Me.CreditQty.Location = New System.Drawing.Point(214, 104)
        Me.CreditQty.Name = "CreditQty"
        Me.CreditQty.PreventEnterBeep = True
        Me.CreditQty.Size = New System.Drawing.Size(65, 35)
        Me.CreditQty.TabIndex = 215
        Me.CreditQty.Text = "1550.50"
        Me.CreditQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EcomQty
        '
        Me.EcomQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EcomQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.EcomQty.Border.BackColor = System.Drawing.Color.White
        Me.EcomQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.EcomQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.EcomQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.EcomQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.EcomQty.Border.Class = "TextBoxBorder"
        Me.EcomQty.Border.CornerDiameter = 15
        Me.EcomQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.EcomQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.EcomQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.EcomQty.DisabledBackColor = System.Drawing.Color.White
        Me.EcomQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.EcomQty.ForeColor = System.Drawing.Color.Black
        Me.EcomQty.Location = New System.Drawing.Point(228, 455)
        Me.EcomQty.Name = "EcomQty"
        Me.EcomQty.PreventEnterBeep = True
        Me.EcomQty.Size = New System.Drawing.Size(61, 35)
        Me.EcomQty.TabIndex = 221
        Me.EcomQty.Text = "1550.50"
        Me.EcomQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalEcom
        '
        Me.TotalEcom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalEcom.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalEcom.Border.BackColor = System.Drawing.Color.White
        Me.TotalEcom.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalEcom.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalEcom.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalEcom.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalEcom.Border.Class = "TextBoxBorder"
        Me.TotalEcom.Border.CornerDiameter = 15
        Me.TotalEcom.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalEcom.DisabledBackColor = System.Drawing.Color.White
        Me.TotalEcom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TotalEcom.ForeColor = System.Drawing.Color.Black
        Me.TotalEcom.Location = New System.Drawing.Point(271, 455)
        Me.TotalEcom.Name = "TotalEcom"
        Me.TotalEcom.PreventEnterBeep = True
        Me.TotalEcom.Size = New System.Drawing.Size(125, 35)
        Me.TotalEcom.TabIndex = 220
        Me.TotalEcom.Text = "1550.50"
        Me.TotalEcom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(30, 463)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 19)
        Me.Label9.TabIndex = 219
        Me.Label9.Text = "Total Ecommerce"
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
        Me.Cashbacktotal.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Cashbacktotal.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Cashbacktotal.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Cashbacktotal.Border.Class = "TextBoxBorder"
        Me.Cashbacktotal.Border.CornerDiameter = 15
        Me.Cashbacktotal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Cashbacktotal.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Cashbacktotal.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Cashbacktotal.DisabledBackColor = System.Drawing.Color.White
        Me.Cashbacktotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Cashbacktotal.ForeColor = System.Drawing.Color.Black
        Me.Cashbacktotal.Location = New System.Drawing.Point(271, 390)
        Me.Cashbacktotal.Name = "Cashbacktotal"
        Me.Cashbacktotal.PreventEnterBeep = True
        Me.Cashbacktotal.Size = New System.Drawing.Size(125, 35)
        Me.Cashbacktotal.TabIndex = 214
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
        Me.CashbackQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashbackQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashbackQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashbackQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashbackQty.Border.Class = "TextBoxBorder"
        Me.CashbackQty.Border.CornerDiameter = 15
        Me.CashbackQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CashbackQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashbackQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashbackQty.DisabledBackColor = System.Drawing.Color.White
        Me.CashbackQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CashbackQty.ForeColor = System.Drawing.Color.Black
        Me.CashbackQty.Location = New System.Drawing.Point(228, 390)
        Me.CashbackQty.Name = "CashbackQty"
        Me.CashbackQty.PreventEnterBeep = True
        Me.CashbackQty.Size = New System.Drawing.Size(61, 35)
        Me.CashbackQty.TabIndex = 213
        Me.CashbackQty.Text = "1550.50"
        Me.CashbackQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tips
        '
        Me.Tips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tips.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Tips.Border.BackColor = System.Drawing.Color.White
        Me.Tips.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Tips.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Tips.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Tips.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Tips.Border.Class = "TextBoxBorder"
        Me.Tips.Border.CornerDiameter = 15
        Me.Tips.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Tips.DisabledBackColor = System.Drawing.Color.White
        Me.Tips.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Tips.ForeColor = System.Drawing.Color.Black
        Me.Tips.Location = New System.Drawing.Point(228, 336)
        Me.Tips.Name = "Tips"
        Me.Tips.PreventEnterBeep = True
        Me.Tips.Size = New System.Drawing.Size(168, 35)
        Me.Tips.TabIndex = 207
        Me.Tips.Text = "1550.50"
        Me.Tips.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(474, 401)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 27)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "NORRELIX Norrolio"
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(30, 344)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 19)
        Me.Label13.TabIndex = 189
        Me.Label13.Text = "Total Tips"
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(30, 398)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(133, 19)
        Me.Label18.TabIndex = 199
        Me.Label18.Text = "Total Cash Back"
        '
        'Billetes
        '
        Me.Billetes.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Billetes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Billetes.CanvasColor = System.Drawing.Color.Transparent
        Me.Billetes.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Billetes.Controls.Add(Me.TotalCash)
        Me.Billetes.Controls.Add(Me.CashQty)
        Me.Billetes.Controls.Add(Me.Cheque)
        Me.Billetes.Controls.Add(Me.ChequeQty)
        Me.Billetes.Controls.Add(Me.GifCard)
        Me.Billetes.Controls.Add(Me.GifCardQty)
        Me.Billetes.Controls.Add(Me.Label2)
        Me.Billetes.Controls.Add(Me.Label1)
        Me.Billetes.Controls.Add(Me.Surplus)
        Me.Billetes.Controls.Add(Me.TotalMoney)
        Me.Billetes.Controls.Add(Me.Label4)
        Me.Billetes.Controls.Add(Me.TotalDisccounts)
        Me.Billetes.Controls.Add(Me.InitialCash)
        Me.Billetes.Controls.Add(Me.DisccountQty)
        Me.Billetes.Controls.Add(Me.Label7)
        Me.Billetes.Controls.Add(Me.CurrentCash)
        Me.Billetes.Controls.Add(Me.Label6)
        Me.Billetes.Controls.Add(Me.Label12)
        Me.Billetes.Controls.Add(Me.Label5)
        Me.Billetes.Controls.Add(Me.Label16)
        Me.Billetes.Controls.Add(Me.Label14)
        Me.Billetes.DisabledBackColor = System.Drawing.Color.Empty
        Me.Billetes.Location = New System.Drawing.Point(31, 127)
        Me.Billetes.Name = "Billetes"
        Me.Billetes.Size = New System.Drawing.Size(400, 503)
        Me.Billetes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Billetes.Style.BackColor1.Alpha = CType(0, Byte)
        Me.Billetes.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.Billetes.Style.BackColor2.Alpha = CType(0, Byte)
        Me.Billetes.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.Billetes.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.Billetes.Style.CornerDiameter = 35
        Me.Billetes.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Billetes.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.Billetes.Style.GradientAngle = 90
        Me.Billetes.TabIndex = 153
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
        Me.TotalCash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalCash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalCash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalCash.Border.Class = "TextBoxBorder"
        Me.TotalCash.Border.CornerDiameter = 15
        Me.TotalCash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalCash.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalCash.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalCash.DisabledBackColor = System.Drawing.Color.White
        Me.TotalCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TotalCash.ForeColor = System.Drawing.Color.Black
        Me.TotalCash.Location = New System.Drawing.Point(257, 79)
        Me.TotalCash.Name = "TotalCash"
        Me.TotalCash.PreventEnterBeep = True
        Me.TotalCash.Size = New System.Drawing.Size(138, 35)
        Me.TotalCash.TabIndex = 215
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
        Me.CashQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CashQty.Border.Class = "TextBoxBorder"
        Me.CashQty.Border.CornerDiameter = 15
        Me.CashQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CashQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashQty.DisabledBackColor = System.Drawing.Color.White
        Me.CashQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CashQty.ForeColor = System.Drawing.Color.Black
        Me.CashQty.Location = New System.Drawing.Point(213, 79)
        Me.CashQty.Name = "CashQty"
        Me.CashQty.PreventEnterBeep = True
        Me.CashQty.Size = New System.Drawing.Size(51, 35)
        Me.CashQty.TabIndex = 214
        Me.CashQty.Text = "1550.50"
        Me.CashQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cheque
        '
        Me.Cheque.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cheque.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Cheque.Border.BackColor = System.Drawing.Color.White
        Me.Cheque.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Cheque.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Cheque.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Cheque.Border.Class = "TextBoxBorder"
        Me.Cheque.Border.CornerDiameter = 15
        Me.Cheque.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Cheque.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Cheque.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Cheque.DisabledBackColor = System.Drawing.Color.White
        Me.Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Cheque.ForeColor = System.Drawing.Color.Black
        Me.Cheque.Location = New System.Drawing.Point(257, 293)
        Me.Cheque.Name = "Cheque"
        Me.Cheque.PreventEnterBeep = True
        Me.Cheque.Size = New System.Drawing.Size(138, 35)
        Me.Cheque.TabIndex = 213
        Me.Cheque.Text = "1550.50"
        Me.Cheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChequeQty
        '
        Me.ChequeQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChequeQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ChequeQty.Border.BackColor = System.Drawing.Color.White
        Me.ChequeQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.ChequeQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.ChequeQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.ChequeQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.ChequeQty.Border.Class = "TextBoxBorder"
        Me.ChequeQty.Border.CornerDiameter = 15
        Me.ChequeQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ChequeQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.ChequeQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.ChequeQty.DisabledBackColor = System.Drawing.Color.White
        Me.ChequeQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ChequeQty.ForeColor = System.Drawing.Color.Black
        Me.ChequeQty.Location = New System.Drawing.Point(213, 293)
        Me.ChequeQty.Name = "ChequeQty"
        Me.ChequeQty.PreventEnterBeep = True
        Me.ChequeQty.Size = New System.Drawing.Size(51, 35)
        Me.ChequeQty.TabIndex = 212
        Me.ChequeQty.Text = "1550.50"
        Me.ChequeQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GifCard
        '
        Me.GifCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GifCard.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.GifCard.Border.BackColor = System.Drawing.Color.White
        Me.GifCard.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCard.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCard.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCard.Border.Class = "TextBoxBorder"
        Me.GifCard.Border.CornerDiameter = 15
        Me.GifCard.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GifCard.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.GifCard.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.GifCard.DisabledBackColor = System.Drawing.Color.White
        Me.GifCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GifCard.ForeColor = System.Drawing.Color.Black
        Me.GifCard.Location = New System.Drawing.Point(257, 347)
        Me.GifCard.Name = "GifCard"
        Me.GifCard.PreventEnterBeep = True
        Me.GifCard.Size = New System.Drawing.Size(138, 35)
        Me.GifCard.TabIndex = 211
        Me.GifCard.Text = "1550.50"
        Me.GifCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GifCardQty
        '
        Me.GifCardQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GifCardQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.GifCardQty.Border.BackColor = System.Drawing.Color.White
        Me.GifCardQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCardQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCardQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCardQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.GifCardQty.Border.Class = "TextBoxBorder"
        Me.GifCardQty.Border.CornerDiameter = 15
        Me.GifCardQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GifCardQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GifCardQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GifCardQty.DisabledBackColor = System.Drawing.Color.White
        Me.GifCardQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GifCardQty.ForeColor = System.Drawing.Color.Black
        Me.GifCardQty.Location = New System.Drawing.Point(213, 347)
        Me.GifCardQty.Name = "GifCardQty"
        Me.GifCardQty.PreventEnterBeep = True
        Me.GifCardQty.Size = New System.Drawing.Size(51, 35)
        Me.GifCardQty.TabIndex = 210
        Me.GifCardQty.Text = "1550.50"
        Me.GifCardQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(21, 298)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 19)
        Me.Label2.TabIndex = 208
        Me.Label2.Text = "Cheque"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(21, 352)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 19)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "Gift Card"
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
        Me.Surplus.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Surplus.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Surplus.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Surplus.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.Surplus.Border.Class = "TextBoxBorder"
        Me.Surplus.Border.CornerDiameter = 15
        Me.Surplus.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Surplus.DisabledBackColor = System.Drawing.Color.White
        Me.Surplus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Surplus.ForeColor = System.Drawing.Color.Black
        Me.Surplus.Location = New System.Drawing.Point(213, 131)
        Me.Surplus.Name = "Surplus"
        Me.Surplus.PreventEnterBeep = True
        Me.Surplus.Size = New System.Drawing.Size(182, 35)
        Me.Surplus.TabIndex = 205
        Me.Surplus.Text = "1550.50"
        Me.Surplus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalMoney
        '
        Me.TotalMoney.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalMoney.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalMoney.Border.BackColor = System.Drawing.Color.White
        Me.TotalMoney.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalMoney.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalMoney.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalMoney.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalMoney.Border.Class = "TextBoxBorder"
        Me.TotalMoney.Border.CornerDiameter = 15
        Me.TotalMoney.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalMoney.DisabledBackColor = System.Drawing.Color.White
        Me.TotalMoney.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TotalMoney.ForeColor = System.Drawing.Color.Black
        Me.TotalMoney.Location = New System.Drawing.Point(213, 401)
        Me.TotalMoney.Name = "TotalMoney"
        Me.TotalMoney.PreventEnterBeep = True
        Me.TotalMoney.Size = New System.Drawing.Size(182, 35)
        Me.TotalMoney.TabIndex = 204
        Me.TotalMoney.Text = "1550.50"
        Me.TotalMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(474, 401)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 27)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "NORRELIX Norrolio"
        '
        'TotalDisccounts
        '
        Me.TotalDisccounts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalDisccounts.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalDisccounts.Border.BackColor = System.Drawing.Color.White
        Me.TotalDisccounts.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDisccounts.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDisccounts.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.TotalDisccounts.Border.Class = "TextBoxBorder"
        Me.TotalDisccounts.Border.CornerDiameter = 15
        Me.TotalDisccounts.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalDisccounts.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalDisccounts.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalDisccounts.DisabledBackColor = System.Drawing.Color.White
        Me.TotalDisccounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TotalDisccounts.ForeColor = System.Drawing.Color.Black
        Me.TotalDisccounts.Location = New System.Drawing.Point(257, 239)
        Me.TotalDisccounts.Name = "TotalDisccounts"
        Me.TotalDisccounts.PreventEnterBeep = True
        Me.TotalDisccounts.Size = New System.Drawing.Size(138, 35)
        Me.TotalDisccounts.TabIndex = 203
        Me.TotalDisccounts.Text = "1550.50"
        Me.TotalDisccounts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.InitialCash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.InitialCash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.InitialCash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.InitialCash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.InitialCash.Border.Class = "TextBoxBorder"
        Me.InitialCash.Border.CornerDiameter = 15
        Me.InitialCash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.InitialCash.Border.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.InitialCash.DisabledBackColor = System.Drawing.Color.White
        Me.InitialCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InitialCash.ForeColor = System.Drawing.Color.Black
        Me.InitialCash.Location = New System.Drawing.Point(213, 23)
        Me.InitialCash.Margin = New System.Windows.Forms.Padding(0)
        Me.InitialCash.Name = "InitialCash"
        Me.InitialCash.PreventEnterBeep = True
        Me.InitialCash.Size = New System.Drawing.Size(182, 35)
        Me.InitialCash.TabIndex = 150
        Me.InitialCash.Text = "1550.50"
        Me.InitialCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DisccountQty
        '
        Me.DisccountQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisccountQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.DisccountQty.Border.BackColor = System.Drawing.Color.White
        Me.DisccountQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DisccountQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DisccountQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DisccountQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.DisccountQty.Border.Class = "TextBoxBorder"
        Me.DisccountQty.Border.CornerDiameter = 15
        Me.DisccountQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.DisccountQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.DisccountQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.DisccountQty.DisabledBackColor = System.Drawing.Color.White
        Me.DisccountQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DisccountQty.ForeColor = System.Drawing.Color.Black
        Me.DisccountQty.Location = New System.Drawing.Point(213, 239)
        Me.DisccountQty.Name = "DisccountQty"
        Me.DisccountQty.PreventEnterBeep = True
        Me.DisccountQty.Size = New System.Drawing.Size(51, 35)
        Me.DisccountQty.TabIndex = 202
        Me.DisccountQty.Text = "1550.50"
        Me.DisccountQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(21, 190)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 19)
        Me.Label7.TabIndex = 176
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
        Me.CurrentCash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CurrentCash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CurrentCash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CurrentCash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Thick
        Me.CurrentCash.Border.Class = "TextBoxBorder"
        Me.CurrentCash.Border.CornerDiameter = 15
        Me.CurrentCash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CurrentCash.DisabledBackColor = System.Drawing.Color.White
        Me.CurrentCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CurrentCash.ForeColor = System.Drawing.Color.Black
        Me.CurrentCash.Location = New System.Drawing.Point(213, 185)
        Me.CurrentCash.Name = "CurrentCash"
        Me.CurrentCash.PreventEnterBeep = True
        Me.CurrentCash.Size = New System.Drawing.Size(182, 35)
        Me.CurrentCash.TabIndex = 201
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
        Me.Label6.Location = New System.Drawing.Point(21, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 19)
        Me.Label6.TabIndex = 174
        Me.Label6.Text = "Initial Cash"
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(21, 82)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 19)
        Me.Label12.TabIndex = 185
        Me.Label12.Text = "Total Cash"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(21, 136)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 19)
        Me.Label5.TabIndex = 172
        Me.Label5.Text = "Surplus Cash"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(21, 244)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 19)
        Me.Label16.TabIndex = 192
        Me.Label16.Text = "Total Discounts"
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(21, 406)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 19)
        Me.Label14.TabIndex = 188
        Me.Label14.Text = "Total Money"
        '
        'Hora
        '
        Me.Hora.AutoSize = True
        Me.Hora.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Hora.ForeColor = System.Drawing.Color.White
        Me.Hora.Location = New System.Drawing.Point(842, 21)
        Me.Hora.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Hora.Name = "Hora"
        Me.Hora.Size = New System.Drawing.Size(114, 29)
        Me.Hora.TabIndex = 115
        Me.Hora.Text = "TOTALS"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.DarkGray
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(644, 1087)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(275, 88)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.DarkGray
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(1137, 1087)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(202, 88)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'TouchKeyboard1
        '
        Me.TouchKeyboard1.FloatingLocation = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.FloatingSize = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Location = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.Size = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Text = ""
        '
        'DiaTotals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1900, 1200)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1900, 1200)
        Me.MinimizeBox = False
        Me.Name = "DiaTotals"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OpenCashiers"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Monedas.ResumeLayout(False)
        Me.Monedas.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Billetes.ResumeLayout(False)
        Me.Billetes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Billetes As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Monedas As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Hora As System.Windows.Forms.Label
    Friend WithEvents InitialCash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Tips As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TotalMoney As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TotalDisccounts As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DisccountQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CurrentCash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TransacctionQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Surplus As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TotalDebitMachine As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cashbacktotal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CashbackQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Credit As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CreditQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Debit As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DebitQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GifCard As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GifCardQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cheque As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ChequeQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TotalCash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CashQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Meta As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents vueltas As System.Windows.Forms.Label
    Friend WithEvents TotalEcom As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents EcomQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
