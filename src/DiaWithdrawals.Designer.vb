<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaWithdrawals
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.VInitialWithdrawal = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.Pusuario = New System.Windows.Forms.Label()
        Me.Pusuario1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.withdrawal = New System.Windows.Forms.TextBox()
        Me.retirosAnteriores = New System.Windows.Forms.TextBox()
        Me.DEPOSITO = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LABELDESCRIPTION = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDWith = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.DataGridViewCateDetail = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCate = New System.Windows.Forms.DataGridView()
        Me.Description = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Monedas = New DevComponents.DotNetBar.PanelEx()
        Me.IMPRI = New System.Windows.Forms.RichTextBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridViewCateDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewCate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Monedas.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VInitialWithdrawal
        '
        Me.VInitialWithdrawal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.VInitialWithdrawal.Enabled = False
        Me.VInitialWithdrawal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.VInitialWithdrawal.Location = New System.Drawing.Point(390, 404)
        Me.VInitialWithdrawal.Name = "VInitialWithdrawal"
        Me.VInitialWithdrawal.Size = New System.Drawing.Size(100, 26)
        Me.VInitialWithdrawal.TabIndex = 1
        Me.VInitialWithdrawal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(201, 404)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 19)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Withdrawal Advised"
        '
        'label5
        '
        Me.label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label5.ForeColor = System.Drawing.Color.White
        Me.label5.Location = New System.Drawing.Point(17, 686)
        Me.label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(45, 19)
        Me.label5.TabIndex = 118
        Me.label5.Text = "User"
        '
        'Pusuario
        '
        Me.Pusuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pusuario.AutoSize = True
        Me.Pusuario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Pusuario.ForeColor = System.Drawing.Color.White
        Me.Pusuario.Location = New System.Drawing.Point(143, 686)
        Me.Pusuario.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Pusuario.Name = "Pusuario"
        Me.Pusuario.Size = New System.Drawing.Size(45, 19)
        Me.Pusuario.TabIndex = 119
        Me.Pusuario.Text = "User"
        '
        'Pusuario1
        '
        Me.Pusuario1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pusuario1.AutoSize = True
        Me.Pusuario1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Pusuario1.ForeColor = System.Drawing.Color.White
        Me.Pusuario1.Location = New System.Drawing.Point(143, 710)
        Me.Pusuario1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Pusuario1.Name = "Pusuario1"
        Me.Pusuario1.Size = New System.Drawing.Size(45, 19)
        Me.Pusuario1.TabIndex = 121
        Me.Pusuario1.Text = "User"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(17, 710)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 19)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Name"
        '
        'withdrawal
        '
        Me.withdrawal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.withdrawal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.withdrawal.Location = New System.Drawing.Point(389, 478)
        Me.withdrawal.Name = "withdrawal"
        Me.withdrawal.Size = New System.Drawing.Size(100, 35)
        Me.withdrawal.TabIndex = 122
        Me.withdrawal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'retirosAnteriores
        '
        Me.retirosAnteriores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.retirosAnteriores.Enabled = False
        Me.retirosAnteriores.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.retirosAnteriores.Location = New System.Drawing.Point(390, 436)
        Me.retirosAnteriores.Name = "retirosAnteriores"
        Me.retirosAnteriores.Size = New System.Drawing.Size(100, 26)
        Me.retirosAnteriores.TabIndex = 130
        Me.retirosAnteriores.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DEPOSITO
        '
        Me.DEPOSITO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DEPOSITO.AutoSize = True
        Me.DEPOSITO.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DEPOSITO.ForeColor = System.Drawing.Color.White
        Me.DEPOSITO.Location = New System.Drawing.Point(621, 404)
        Me.DEPOSITO.Name = "DEPOSITO"
        Me.DEPOSITO.Size = New System.Drawing.Size(134, 36)
        Me.DEPOSITO.TabIndex = 134
        Me.DEPOSITO.Text = "Deposit"
        Me.DEPOSITO.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(201, 436)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 19)
        Me.Label9.TabIndex = 138
        Me.Label9.Text = "Last Withdrawals"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(201, 496)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 19)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "Withdrawal"
        '
        'LABELDESCRIPTION
        '
        Me.LABELDESCRIPTION.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LABELDESCRIPTION.AutoSize = True
        Me.LABELDESCRIPTION.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LABELDESCRIPTION.ForeColor = System.Drawing.Color.White
        Me.LABELDESCRIPTION.Location = New System.Drawing.Point(350, 216)
        Me.LABELDESCRIPTION.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LABELDESCRIPTION.Name = "LABELDESCRIPTION"
        Me.LABELDESCRIPTION.Size = New System.Drawing.Size(97, 19)
        Me.LABELDESCRIPTION.TabIndex = 142
        Me.LABELDESCRIPTION.Text = "Description"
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Des, Me.Amount, Me.IDWith})
        Me.DataGridView1.Location = New System.Drawing.Point(16, 20)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(440, 158)
        Me.DataGridView1.TabIndex = 15
        '
        'Des
        '
        Me.Des.FillWeight = 450.0!
        Me.Des.HeaderText = "Description"
        Me.Des.MinimumWidth = 6
        Me.Des.Name = "Des"
        Me.Des.ReadOnly = True
        Me.Des.Width = 300
        '
        'Amount
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle1
        Me.Amount.HeaderText = "Amount"
        Me.Amount.MinimumWidth = 6
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 125
        '
        'IDWith
        '
        Me.IDWith.HeaderText = "IDWith"
        Me.IDWith.MinimumWidth = 6
        Me.IDWith.Name = "IDWith"
        Me.IDWith.Visible = False
        Me.IDWith.Width = 125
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
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.Monedas)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.OK_Button)
        Me.PanelEx1.Controls.Add(Me.label5)
        Me.PanelEx1.Controls.Add(Me.Pusuario)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Pusuario1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(11, 10)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1344, 749)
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
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.VInitialWithdrawal)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.DataGridViewCateDetail)
        Me.PanelEx2.Controls.Add(Me.DataGridViewCate)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.retirosAnteriores)
        Me.PanelEx2.Controls.Add(Me.withdrawal)
        Me.PanelEx2.Controls.Add(Me.Description)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.LABELDESCRIPTION)
        Me.PanelEx2.Controls.Add(Me.DEPOSITO)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(9, 9)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(795, 635)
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
        'DataGridViewCateDetail
        '
        Me.DataGridViewCateDetail.AllowUserToAddRows = False
        Me.DataGridViewCateDetail.AllowUserToDeleteRows = False
        Me.DataGridViewCateDetail.AllowUserToResizeColumns = False
        Me.DataGridViewCateDetail.AllowUserToResizeRows = False
        Me.DataGridViewCateDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCateDetail.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewCateDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewCateDetail.CausesValidation = False
        Me.DataGridViewCateDetail.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCateDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewCateDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCateDetail.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewCateDetail.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridViewCateDetail.Location = New System.Drawing.Point(399, 33)
        Me.DataGridViewCateDetail.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridViewCateDetail.MultiSelect = False
        Me.DataGridViewCateDetail.Name = "DataGridViewCateDetail"
        Me.DataGridViewCateDetail.ReadOnly = True
        Me.DataGridViewCateDetail.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCateDetail.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewCateDetail.RowHeadersVisible = False
        Me.DataGridViewCateDetail.RowHeadersWidth = 25
        Me.DataGridViewCateDetail.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewCateDetail.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridViewCateDetail.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewCateDetail.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewCateDetail.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewCateDetail.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewCateDetail.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCateDetail.RowTemplate.Height = 24
        Me.DataGridViewCateDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCateDetail.Size = New System.Drawing.Size(356, 144)
        Me.DataGridViewCateDetail.TabIndex = 159
        '
        'DataGridViewCate
        '
        Me.DataGridViewCate.AllowUserToAddRows = False
        Me.DataGridViewCate.AllowUserToDeleteRows = False
        Me.DataGridViewCate.AllowUserToResizeColumns = False
        Me.DataGridViewCate.AllowUserToResizeRows = False
        Me.DataGridViewCate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCate.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewCate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewCate.CausesValidation = False
        Me.DataGridViewCate.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewCate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCate.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewCate.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridViewCate.Location = New System.Drawing.Point(39, 33)
        Me.DataGridViewCate.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridViewCate.MultiSelect = False
        Me.DataGridViewCate.Name = "DataGridViewCate"
        Me.DataGridViewCate.ReadOnly = True
        Me.DataGridViewCate.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCate.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewCate.RowHeadersVisible = False
        Me.DataGridViewCate.RowHeadersWidth = 25
        Me.DataGridViewCate.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewCate.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridViewCate.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewCate.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewCate.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewCate.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewCate.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCate.RowTemplate.Height = 24
        Me.DataGridViewCate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCate.Size = New System.Drawing.Size(356, 144)
        Me.DataGridViewCate.TabIndex = 158
        '
        'Description
        '
        Me.Description.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Description.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Description.Border.BackColor = System.Drawing.Color.White
        Me.Description.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.RaisedInner
        Me.Description.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.RaisedInner
        Me.Description.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.RaisedInner
        Me.Description.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.RaisedInner
        Me.Description.Border.Class = "TextBoxBorder"
        Me.Description.Border.CornerDiameter = 15
        Me.Description.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Description.DisabledBackColor = System.Drawing.Color.White
        Me.Description.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Description.ForeColor = System.Drawing.Color.Black
        Me.Description.Location = New System.Drawing.Point(39, 240)
        Me.Description.Multiline = True
        Me.Description.Name = "Description"
        Me.Description.PreventEnterBeep = True
        Me.Description.Size = New System.Drawing.Size(716, 130)
        Me.Description.TabIndex = 156
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX4.Image = My.Resources.Resources.PrinterIcon
        Me.ButtonX4.Location = New System.Drawing.Point(1045, 652)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX4.TabIndex = 154
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'Monedas
        '
        Me.Monedas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Monedas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Monedas.CanvasColor = System.Drawing.Color.Transparent
        Me.Monedas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Monedas.Controls.Add(Me.IMPRI)
        Me.Monedas.Controls.Add(Me.DataGridView1)
        Me.Monedas.DisabledBackColor = System.Drawing.Color.Empty
        Me.Monedas.Location = New System.Drawing.Point(846, 8)
        Me.Monedas.Name = "Monedas"
        Me.Monedas.Size = New System.Drawing.Size(472, 633)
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
        Me.Monedas.TabIndex = 165
        '
        'IMPRI
        '
        Me.IMPRI.Location = New System.Drawing.Point(16, 200)
        Me.IMPRI.Name = "IMPRI"
        Me.IMPRI.Size = New System.Drawing.Size(453, 416)
        Me.IMPRI.TabIndex = 156
        Me.IMPRI.Text = ""
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(546, 652)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 121
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.OK_Button.Image = My.Resources.Resources.Tick_02
        Me.OK_Button.Location = New System.Drawing.Point(718, 652)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.OK_Button.Size = New System.Drawing.Size(80, 80)
        Me.OK_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.OK_Button.TabIndex = 123
        Me.OK_Button.TextColor = System.Drawing.Color.White
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1224, 630)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 193
        Me.PictureBox3.TabStop = False
        '
        'DiaWithdrawals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaWithdrawals"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Withdrawals"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DataGridViewCateDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewCate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Monedas.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents VInitialWithdrawal As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents label5 As Label
    Friend WithEvents Pusuario As Label
    Friend WithEvents Pusuario1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents withdrawal As TextBox
    Friend WithEvents retirosAnteriores As TextBox
    Friend WithEvents DEPOSITO As CheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents LABELDESCRIPTION As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label20 As Label
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Description As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewCate As DataGridView
    Friend WithEvents DataGridViewCateDetail As DataGridView
    Friend WithEvents Des As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents IDWith As DataGridViewTextBoxColumn
    Friend WithEvents Monedas As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents IMPRI As RichTextBox
    Friend WithEvents PictureBox3 As PictureBox
End Class
