<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaItemsDiscounts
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.DataGridViewCategories = New System.Windows.Forms.DataGridView()
        Me.idcate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Categori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.DataGridOrderDisccount = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idcate3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridOrderTrans = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idcate2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridOrderOriginal = New System.Windows.Forms.DataGridView()
        Me.Idproduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idcate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.LABELHoldOnOriName = New System.Windows.Forms.Label()
        Me.LabelHoldOnCopyName = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridOrderDisccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridOrderTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridOrderOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.ButtonX20)
        Me.PanelEx1.Controls.Add(Me.ButtonX19)
        Me.PanelEx1.Controls.Add(Me.ButtonX16)
        Me.PanelEx1.Controls.Add(Me.DataGridViewCategories)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.ButtonX18)
        Me.PanelEx1.Controls.Add(Me.ButtonX17)
        Me.PanelEx1.Controls.Add(Me.DataGridOrderDisccount)
        Me.PanelEx1.Controls.Add(Me.DataGridOrderTrans)
        Me.PanelEx1.Controls.Add(Me.DataGridOrderOriginal)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Button2)
        Me.PanelEx1.Controls.Add(Me.TextBoxX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX12)
        Me.PanelEx1.Controls.Add(Me.ButtonX13)
        Me.PanelEx1.Controls.Add(Me.ButtonX14)
        Me.PanelEx1.Controls.Add(Me.ButtonX15)
        Me.PanelEx1.Controls.Add(Me.ButtonX11)
        Me.PanelEx1.Controls.Add(Me.ButtonX10)
        Me.PanelEx1.Controls.Add(Me.ButtonX9)
        Me.PanelEx1.Controls.Add(Me.ButtonX8)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.ButtonX6)
        Me.PanelEx1.Controls.Add(Me.ButtonX7)
        Me.PanelEx1.Controls.Add(Me.ButtonX5)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.LABELHoldOnOriName)
        Me.PanelEx1.Controls.Add(Me.LabelHoldOnCopyName)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1342, 744)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 131
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1222, 629)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 187
        Me.PictureBox3.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(1235, 550)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 27)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "%"
        '
        'ButtonX20
        '
        Me.ButtonX20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX20.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX20.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX20.Image = My.Resources.Resources.FlechaDereIcon
        Me.ButtonX20.Location = New System.Drawing.Point(382, 167)
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX20.Size = New System.Drawing.Size(70, 40)
        Me.ButtonX20.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX20.TabIndex = 183
        Me.ButtonX20.TextColor = System.Drawing.Color.White
        '
        'ButtonX19
        '
        Me.ButtonX19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX19.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX19.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX19.Image = My.Resources.Resources.FlechaDereIcon
        Me.ButtonX19.Location = New System.Drawing.Point(382, 124)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX19.Size = New System.Drawing.Size(70, 37)
        Me.ButtonX19.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX19.TabIndex = 182
        Me.ButtonX19.TextColor = System.Drawing.Color.White
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX16.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX16.Image = My.Resources.Resources.FlechaDereIcon
        Me.ButtonX16.Location = New System.Drawing.Point(364, 564)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX16.Size = New System.Drawing.Size(70, 70)
        Me.ButtonX16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX16.TabIndex = 181
        Me.ButtonX16.TextColor = System.Drawing.Color.White
        '
        'DataGridViewCategories
        '
        Me.DataGridViewCategories.AllowUserToAddRows = False
        Me.DataGridViewCategories.AllowUserToDeleteRows = False
        Me.DataGridViewCategories.AllowUserToResizeColumns = False
        Me.DataGridViewCategories.AllowUserToResizeRows = False
        Me.DataGridViewCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCategories.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewCategories.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewCategories.CausesValidation = False
        Me.DataGridViewCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewCategories.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCategories.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idcate, Me.Categori})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCategories.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewCategories.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridViewCategories.Location = New System.Drawing.Point(12, 497)
        Me.DataGridViewCategories.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridViewCategories.MultiSelect = False
        Me.DataGridViewCategories.Name = "DataGridViewCategories"
        Me.DataGridViewCategories.ReadOnly = True
        Me.DataGridViewCategories.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCategories.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewCategories.RowHeadersVisible = False
        Me.DataGridViewCategories.RowHeadersWidth = 25
        Me.DataGridViewCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewCategories.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridViewCategories.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewCategories.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewCategories.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewCategories.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewCategories.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCategories.RowTemplate.Height = 24
        Me.DataGridViewCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCategories.Size = New System.Drawing.Size(337, 230)
        Me.DataGridViewCategories.TabIndex = 180
        '
        'idcate
        '
        Me.idcate.HeaderText = "IdCate"
        Me.idcate.Name = "idcate"
        Me.idcate.ReadOnly = True
        '
        'Categori
        '
        Me.Categori.HeaderText = "Category"
        Me.Categori.Name = "Categori"
        Me.Categori.ReadOnly = True
        Me.Categori.Width = 200
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(111, 470)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 22)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "Categories"
        '
        'ButtonX18
        '
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX18.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX18.Image = My.Resources.Resources.noventaporc
        Me.ButtonX18.Location = New System.Drawing.Point(1070, 564)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX18.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX18.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX18.TabIndex = 177
        Me.ButtonX18.TextColor = System.Drawing.Color.White
        '
        'ButtonX17
        '
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX17.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX17.Image = My.Resources.Resources.FlechaIzqIcon
        Me.ButtonX17.Location = New System.Drawing.Point(865, 276)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX17.Size = New System.Drawing.Size(70, 70)
        Me.ButtonX17.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX17.TabIndex = 175
        Me.ButtonX17.TextColor = System.Drawing.Color.White
        '
        'DataGridOrderDisccount
        '
        Me.DataGridOrderDisccount.AllowUserToAddRows = False
        Me.DataGridOrderDisccount.AllowUserToDeleteRows = False
        Me.DataGridOrderDisccount.AllowUserToResizeColumns = False
        Me.DataGridOrderDisccount.AllowUserToResizeRows = False
        Me.DataGridOrderDisccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridOrderDisccount.BackgroundColor = System.Drawing.Color.White
        Me.DataGridOrderDisccount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridOrderDisccount.CausesValidation = False
        Me.DataGridOrderDisccount.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderDisccount.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridOrderDisccount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridOrderDisccount.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Column1, Me.idcate3, Me.Price3})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridOrderDisccount.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridOrderDisccount.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridOrderDisccount.Location = New System.Drawing.Point(940, 91)
        Me.DataGridOrderDisccount.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridOrderDisccount.MultiSelect = False
        Me.DataGridOrderDisccount.Name = "DataGridOrderDisccount"
        Me.DataGridOrderDisccount.ReadOnly = True
        Me.DataGridOrderDisccount.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderDisccount.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridOrderDisccount.RowHeadersVisible = False
        Me.DataGridOrderDisccount.RowHeadersWidth = 25
        Me.DataGridOrderDisccount.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridOrderDisccount.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridOrderDisccount.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridOrderDisccount.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridOrderDisccount.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridOrderDisccount.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridOrderDisccount.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderDisccount.RowTemplate.Height = 24
        Me.DataGridOrderDisccount.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridOrderDisccount.Size = New System.Drawing.Size(393, 457)
        Me.DataGridOrderDisccount.TabIndex = 174
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn4.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 40
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn5.FillWeight = 240.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn6.HeaderText = "Qté"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 4
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'Column1
        '
        Me.Column1.HeaderText = "%"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'idcate3
        '
        Me.idcate3.HeaderText = "idcate"
        Me.idcate3.Name = "idcate3"
        Me.idcate3.ReadOnly = True
        Me.idcate3.Visible = False
        '
        'Price3
        '
        Me.Price3.HeaderText = "Price"
        Me.Price3.Name = "Price3"
        Me.Price3.ReadOnly = True
        '
        'DataGridOrderTrans
        '
        Me.DataGridOrderTrans.AllowUserToAddRows = False
        Me.DataGridOrderTrans.AllowUserToDeleteRows = False
        Me.DataGridOrderTrans.AllowUserToResizeColumns = False
        Me.DataGridOrderTrans.AllowUserToResizeRows = False
        Me.DataGridOrderTrans.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DataGridOrderTrans.BackgroundColor = System.Drawing.Color.White
        Me.DataGridOrderTrans.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridOrderTrans.CausesValidation = False
        Me.DataGridOrderTrans.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderTrans.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridOrderTrans.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridOrderTrans.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.idcate2, Me.Price2})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridOrderTrans.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridOrderTrans.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridOrderTrans.Location = New System.Drawing.Point(457, 94)
        Me.DataGridOrderTrans.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridOrderTrans.MultiSelect = False
        Me.DataGridOrderTrans.Name = "DataGridOrderTrans"
        Me.DataGridOrderTrans.ReadOnly = True
        Me.DataGridOrderTrans.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderTrans.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridOrderTrans.RowHeadersVisible = False
        Me.DataGridOrderTrans.RowHeadersWidth = 25
        Me.DataGridOrderTrans.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridOrderTrans.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridOrderTrans.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridOrderTrans.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridOrderTrans.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridOrderTrans.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridOrderTrans.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderTrans.RowTemplate.Height = 24
        Me.DataGridOrderTrans.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridOrderTrans.Size = New System.Drawing.Size(393, 457)
        Me.DataGridOrderTrans.TabIndex = 173
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn2.FillWeight = 240.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn3.HeaderText = "Qté"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 4
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'idcate2
        '
        Me.idcate2.HeaderText = "idcate"
        Me.idcate2.Name = "idcate2"
        Me.idcate2.ReadOnly = True
        Me.idcate2.Visible = False
        '
        'Price2
        '
        Me.Price2.HeaderText = "Price"
        Me.Price2.Name = "Price2"
        Me.Price2.ReadOnly = True
        '
        'DataGridOrderOriginal
        '
        Me.DataGridOrderOriginal.AllowUserToAddRows = False
        Me.DataGridOrderOriginal.AllowUserToDeleteRows = False
        Me.DataGridOrderOriginal.AllowUserToResizeColumns = False
        Me.DataGridOrderOriginal.AllowUserToResizeRows = False
        Me.DataGridOrderOriginal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridOrderOriginal.BackgroundColor = System.Drawing.Color.White
        Me.DataGridOrderOriginal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridOrderOriginal.CausesValidation = False
        Me.DataGridOrderOriginal.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderOriginal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridOrderOriginal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridOrderOriginal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Idproduct, Me.Description, Me.Quantity, Me.idcate1, Me.Price})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridOrderOriginal.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridOrderOriginal.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridOrderOriginal.Location = New System.Drawing.Point(12, 95)
        Me.DataGridOrderOriginal.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridOrderOriginal.MultiSelect = False
        Me.DataGridOrderOriginal.Name = "DataGridOrderOriginal"
        Me.DataGridOrderOriginal.ReadOnly = True
        Me.DataGridOrderOriginal.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderOriginal.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridOrderOriginal.RowHeadersVisible = False
        Me.DataGridOrderOriginal.RowHeadersWidth = 25
        Me.DataGridOrderOriginal.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridOrderOriginal.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridOrderOriginal.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridOrderOriginal.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridOrderOriginal.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridOrderOriginal.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridOrderOriginal.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrderOriginal.RowTemplate.Height = 24
        Me.DataGridOrderOriginal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridOrderOriginal.Size = New System.Drawing.Size(365, 359)
        Me.DataGridOrderOriginal.TabIndex = 172
        '
        'Idproduct
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Idproduct.DefaultCellStyle = DataGridViewCellStyle3
        Me.Idproduct.HeaderText = "Id"
        Me.Idproduct.Name = "Idproduct"
        Me.Idproduct.ReadOnly = True
        Me.Idproduct.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Idproduct.Visible = False
        Me.Idproduct.Width = 40
        '
        'Description
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description.DefaultCellStyle = DataGridViewCellStyle4
        Me.Description.FillWeight = 240.0!
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Description.Width = 200
        '
        'Quantity
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle5
        Me.Quantity.HeaderText = "Qté"
        Me.Quantity.MaxInputLength = 4
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        Me.Quantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Quantity.Width = 60
        '
        'idcate1
        '
        Me.idcate1.HeaderText = "idcate"
        Me.idcate1.Name = "idcate1"
        Me.idcate1.ReadOnly = True
        Me.idcate1.Visible = False
        '
        'Price
        '
        Me.Price.HeaderText = "Price"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1085, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 22)
        Me.Label5.TabIndex = 171
        Me.Label5.Text = "Disccounts"
        '
        'Button2
        '
        Me.Button2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button2.FocusCuesEnabled = False
        Me.Button2.Image = My.Resources.Resources.RefreshIcon
        Me.Button2.Location = New System.Drawing.Point(454, 647)
        Me.Button2.Name = "Button2"
        Me.Button2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Button2.Size = New System.Drawing.Size(70, 80)
        Me.Button2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button2.TabIndex = 169
        Me.Button2.TextColor = System.Drawing.Color.White
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TextBoxX1.BackColor = System.Drawing.Color.White
        Me.TextBoxX1.Border.BackColor = System.Drawing.Color.White
        Me.TextBoxX1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerDiameter = 15
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBoxX1.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxX1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxX1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX1.Location = New System.Drawing.Point(1180, 580)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.PreventEnterBeep = True
        Me.TextBoxX1.Size = New System.Drawing.Size(136, 43)
        Me.TextBoxX1.TabIndex = 168
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX12.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.Image = My.Resources.Resources.ochentaporc
        Me.ButtonX12.Location = New System.Drawing.Point(990, 562)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX12.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.TabIndex = 166
        Me.ButtonX12.TextColor = System.Drawing.Color.White
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX13.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.Image = My.Resources.Resources.setentaporc
        Me.ButtonX13.Location = New System.Drawing.Point(911, 562)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX13.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 165
        Me.ButtonX13.TextColor = System.Drawing.Color.White
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX14.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Image = My.Resources.Resources.sesentaporc
        Me.ButtonX14.Location = New System.Drawing.Point(831, 562)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX14.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX14.TabIndex = 164
        Me.ButtonX14.TextColor = System.Drawing.Color.White
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX15.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX15.Image = My.Resources.Resources.cincuantapor
        Me.ButtonX15.Location = New System.Drawing.Point(751, 562)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX15.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX15.TabIndex = 163
        Me.ButtonX15.TextColor = System.Drawing.Color.White
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX11.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Image = My.Resources.Resources.CuarentaPor
        Me.ButtonX11.Location = New System.Drawing.Point(671, 562)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX11.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 162
        Me.ButtonX11.TextColor = System.Drawing.Color.White
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX10.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Image = My.Resources.Resources.treintaporc
        Me.ButtonX10.Location = New System.Drawing.Point(591, 562)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX10.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 161
        Me.ButtonX10.TextColor = System.Drawing.Color.White
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX9.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Image = My.Resources.Resources.veinteporc
        Me.ButtonX9.Location = New System.Drawing.Point(511, 562)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX9.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 160
        Me.ButtonX9.TextColor = System.Drawing.Color.White
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX8.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonX8.Image = My.Resources.Resources.Diezporc
        Me.ButtonX8.Location = New System.Drawing.Point(431, 562)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX8.Size = New System.Drawing.Size(89, 86)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 159
        Me.ButtonX8.TextColor = System.Drawing.Color.White
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(595, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 22)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "Disccounts"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Image = My.Resources.Resources.FlechaDereIcon
        Me.ButtonX6.Location = New System.Drawing.Point(382, 308)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX6.Size = New System.Drawing.Size(70, 70)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 157
        Me.ButtonX6.TextColor = System.Drawing.Color.White
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Image = My.Resources.Resources.FlechaIzqIcon
        Me.ButtonX7.Location = New System.Drawing.Point(382, 384)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX7.Size = New System.Drawing.Size(70, 70)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 156
        Me.ButtonX7.TextColor = System.Drawing.Color.White
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Image = My.Resources.Resources.FlechaIzqIcon
        Me.ButtonX5.Location = New System.Drawing.Point(354, 647)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX5.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 155
        Me.ButtonX5.TextColor = System.Drawing.Color.White
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Image = My.Resources.Resources.PrinterIcon
        Me.ButtonX4.Location = New System.Drawing.Point(1111, 647)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 154
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Image = My.Resources.Resources.split
        Me.ButtonX3.Location = New System.Drawing.Point(920, 655)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 153
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        Me.ButtonX3.Visible = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(557, 654)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 121
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'LABELHoldOnOriName
        '
        Me.LABELHoldOnOriName.AutoSize = True
        Me.LABELHoldOnOriName.BackColor = System.Drawing.Color.Transparent
        Me.LABELHoldOnOriName.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LABELHoldOnOriName.ForeColor = System.Drawing.Color.White
        Me.LABELHoldOnOriName.Location = New System.Drawing.Point(132, 61)
        Me.LABELHoldOnOriName.Name = "LABELHoldOnOriName"
        Me.LABELHoldOnOriName.Size = New System.Drawing.Size(64, 22)
        Me.LABELHoldOnOriName.TabIndex = 122
        Me.LABELHoldOnOriName.Text = "Order"
        '
        'LabelHoldOnCopyName
        '
        Me.LabelHoldOnCopyName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelHoldOnCopyName.AutoSize = True
        Me.LabelHoldOnCopyName.BackColor = System.Drawing.Color.Transparent
        Me.LabelHoldOnCopyName.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelHoldOnCopyName.ForeColor = System.Drawing.Color.White
        Me.LabelHoldOnCopyName.Location = New System.Drawing.Point(571, 61)
        Me.LabelHoldOnCopyName.Name = "LabelHoldOnCopyName"
        Me.LabelHoldOnCopyName.Size = New System.Drawing.Size(139, 22)
        Me.LabelHoldOnCopyName.TabIndex = 123
        Me.LabelHoldOnCopyName.Text = "Set Disccount"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(729, 654)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 123
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'DiaItemsDiscounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaItemsDiscounts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chosing Items Discount"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridOrderDisccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridOrderTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridOrderOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LABELHoldOnOriName As System.Windows.Forms.Label
    Friend WithEvents LabelHoldOnCopyName As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Button2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridOrderOriginal As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridOrderTrans As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridOrderDisccount As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonX17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewCategories As System.Windows.Forms.DataGridView
    Friend WithEvents idcate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Categori As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idcate3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idcate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Idproduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idcate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX20 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX19 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox3 As PictureBox
End Class
