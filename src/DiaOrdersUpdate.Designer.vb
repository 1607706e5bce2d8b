<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaOrdersUpdate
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.minuto = New System.Windows.Forms.ComboBox()
        Me.hora = New System.Windows.Forms.ComboBox()
        Me.ano = New System.Windows.Forms.ComboBox()
        Me.dia = New System.Windows.Forms.ComboBox()
        Me.mes = New System.Windows.Forms.ComboBox()
        Me.LDelivery = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label_ecom = New System.Windows.Forms.Label()
        Me.EmailButton = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BSpecial = New System.Windows.Forms.PictureBox()
        Me.Special = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboPaid = New System.Windows.Forms.ComboBox()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAgregar = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonEliminar = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonMenos1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BStatus = New DevComponents.DotNetBar.ButtonX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.Lastupdated = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LORderID = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxItems = New System.Windows.Forms.Label()
        Me.TextBoxTotal = New System.Windows.Forms.Label()
        Me.TextBoxTakenby = New System.Windows.Forms.Label()
        Me.TextBoxDateOrdered = New System.Windows.Forms.Label()
        Me.TextBoxOrderID = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IdProductreg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ButtonHappyFace = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonSadFace = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Telefono = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.desc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelEx1.SuspendLayout
        CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PanelEx2.SuspendLayout
        Me.PanelEx5.SuspendLayout
        CType(Me.BSpecial,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PanelEx3.SuspendLayout
        Me.PanelEx4.SuspendLayout
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 19)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "TIme"
        '
        'minuto
        '
        Me.minuto.BackColor = System.Drawing.Color.White
        Me.minuto.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.minuto.ForeColor = System.Drawing.Color.Black
        Me.minuto.FormattingEnabled = true
        Me.minuto.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.minuto.Location = New System.Drawing.Point(358, 119)
        Me.minuto.Name = "minuto"
        Me.minuto.Size = New System.Drawing.Size(92, 27)
        Me.minuto.TabIndex = 126
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.White
        Me.hora.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.hora.ForeColor = System.Drawing.Color.Black
        Me.hora.FormattingEnabled = true
        Me.hora.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.hora.Location = New System.Drawing.Point(231, 119)
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(121, 27)
        Me.hora.TabIndex = 125
        '
        'ano
        '
        Me.ano.BackColor = System.Drawing.Color.White
        Me.ano.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.ano.ForeColor = System.Drawing.Color.Black
        Me.ano.FormattingEnabled = true
        Me.ano.Items.AddRange(New Object() {"2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020"})
        Me.ano.Location = New System.Drawing.Point(358, 69)
        Me.ano.Name = "ano"
        Me.ano.Size = New System.Drawing.Size(92, 27)
        Me.ano.TabIndex = 124
        '
        'dia
        '
        Me.dia.BackColor = System.Drawing.Color.White
        Me.dia.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.dia.ForeColor = System.Drawing.Color.Black
        Me.dia.FormattingEnabled = true
        Me.dia.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.dia.Location = New System.Drawing.Point(156, 69)
        Me.dia.Name = "dia"
        Me.dia.Size = New System.Drawing.Size(69, 27)
        Me.dia.TabIndex = 123
        '
        'mes
        '
        Me.mes.BackColor = System.Drawing.Color.White
        Me.mes.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.mes.ForeColor = System.Drawing.Color.Black
        Me.mes.FormattingEnabled = true
        Me.mes.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.mes.Location = New System.Drawing.Point(231, 69)
        Me.mes.Name = "mes"
        Me.mes.Size = New System.Drawing.Size(121, 27)
        Me.mes.TabIndex = 122
        '
        'LDelivery
        '
        Me.LDelivery.AutoSize = true
        Me.LDelivery.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.LDelivery.ForeColor = System.Drawing.Color.White
        Me.LDelivery.Location = New System.Drawing.Point(16, 77)
        Me.LDelivery.Name = "LDelivery"
        Me.LDelivery.Size = New System.Drawing.Size(71, 19)
        Me.LDelivery.TabIndex = 5
        Me.LDelivery.Text = "Delivery"
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(10, 10)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1352, 751)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemTextSelected
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 152
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1232, 637)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 187
        Me.PictureBox3.TabStop = false
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.PanelEx2.Controls.Add(Me.Label_ecom)
        Me.PanelEx2.Controls.Add(Me.EmailButton)
        Me.PanelEx2.Controls.Add(Me.PanelEx5)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Controls.Add(Me.LORderID)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.TextBoxItems)
        Me.PanelEx2.Controls.Add(Me.TextBoxTotal)
        Me.PanelEx2.Controls.Add(Me.TextBoxTakenby)
        Me.PanelEx2.Controls.Add(Me.TextBoxDateOrdered)
        Me.PanelEx2.Controls.Add(Me.TextBoxOrderID)
        Me.PanelEx2.Controls.Add(Me.DataGridView1)
        Me.PanelEx2.Controls.Add(Me.Label13)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.ButtonHappyFace)
        Me.PanelEx2.Controls.Add(Me.ButtonSadFace)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Telefono)
        Me.PanelEx2.Controls.Add(Me.desc)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.LName)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(3, 24)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1330, 638)
        '
        '
        '
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Alpha = CType(0,Byte)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BackColor2.Alpha = CType(0,Byte)
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.CornerDiameter = 35
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx2.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 164
        '
        'Label_ecom
        '
        Me.Label_ecom.AutoSize = true
        Me.Label_ecom.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label_ecom.ForeColor = System.Drawing.Color.White
        Me.Label_ecom.Location = New System.Drawing.Point(707, 103)
        Me.Label_ecom.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_ecom.Name = "Label_ecom"
        Me.Label_ecom.Size = New System.Drawing.Size(70, 19)
        Me.Label_ecom.TabIndex = 243
        Me.Label_ecom.Text = "Order Id"
        '
        'EmailButton
        '
        Me.EmailButton.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.EmailButton.BackColor = System.Drawing.Color.Transparent
        Me.EmailButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EmailButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.EmailButton.FocusCuesEnabled = false
        Me.EmailButton.Image = My.Resources.email
        Me.EmailButton.Location = New System.Drawing.Point(704, 135)
        Me.EmailButton.Name = "EmailButton"
        Me.EmailButton.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.EmailButton.Size = New System.Drawing.Size(85, 84)
        Me.EmailButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.EmailButton.TabIndex = 233
        Me.EmailButton.TextColor = System.Drawing.Color.White
        '
        'PanelEx5
        '
        Me.PanelEx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx5.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.PanelEx5.Controls.Add(Me.Label14)
        Me.PanelEx5.Controls.Add(Me.LDelivery)
        Me.PanelEx5.Controls.Add(Me.mes)
        Me.PanelEx5.Controls.Add(Me.dia)
        Me.PanelEx5.Controls.Add(Me.ano)
        Me.PanelEx5.Controls.Add(Me.BSpecial)
        Me.PanelEx5.Controls.Add(Me.hora)
        Me.PanelEx5.Controls.Add(Me.Special)
        Me.PanelEx5.Controls.Add(Me.minuto)
        Me.PanelEx5.Controls.Add(Me.Label2)
        Me.PanelEx5.Controls.Add(Me.Label5)
        Me.PanelEx5.Controls.Add(Me.ComboPaid)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Location = New System.Drawing.Point(32, 301)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(760, 171)
        '
        '
        '
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Alpha = CType(0,Byte)
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx5.Style.BackColor2.Alpha = CType(0,Byte)
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PanelEx5.Style.CornerDiameter = 35
        Me.PanelEx5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx5.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 223
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(16, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 19)
        Me.Label14.TabIndex = 190
        Me.Label14.Text = "Paid"
        '
        'BSpecial
        '
        Me.BSpecial.Image = My.Resources.special_orderActive
        Me.BSpecial.Location = New System.Drawing.Point(523, 17)
        Me.BSpecial.Name = "BSpecial"
        Me.BSpecial.Size = New System.Drawing.Size(180, 139)
        Me.BSpecial.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BSpecial.TabIndex = 206
        Me.BSpecial.TabStop = false
        '
        'Special
        '
        Me.Special.BackColor = System.Drawing.Color.White
        Me.Special.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Special.ForeColor = System.Drawing.Color.Black
        Me.Special.FormattingEnabled = true
        Me.Special.Items.AddRange(New Object() {"Yes", "No"})
        Me.Special.Location = New System.Drawing.Point(381, 16)
        Me.Special.Name = "Special"
        Me.Special.Size = New System.Drawing.Size(69, 27)
        Me.Special.TabIndex = 204
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(290, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 19)
        Me.Label2.TabIndex = 203
        Me.Label2.Text = "Special"
        '
        'ComboPaid
        '
        Me.ComboPaid.BackColor = System.Drawing.Color.White
        Me.ComboPaid.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.ComboPaid.ForeColor = System.Drawing.Color.Black
        Me.ComboPaid.FormattingEnabled = true
        Me.ComboPaid.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboPaid.Location = New System.Drawing.Point(155, 17)
        Me.ComboPaid.Name = "ComboPaid"
        Me.ComboPaid.Size = New System.Drawing.Size(69, 27)
        Me.ComboPaid.TabIndex = 191
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx3.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.ButtonAgregar)
        Me.PanelEx3.Controls.Add(Me.ButtonEliminar)
        Me.PanelEx3.Controls.Add(Me.ButtonMenos1)
        Me.PanelEx3.Controls.Add(Me.ButtonX4)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(815, 161)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(476, 144)
        '
        '
        '
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Alpha = CType(0,Byte)
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.BackColor2.Alpha = CType(0,Byte)
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.CornerDiameter = 35
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx3.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 219
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(199, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 19)
        Me.Label1.TabIndex = 174
        Me.Label1.Text = "Items"
        '
        'ButtonAgregar
        '
        Me.ButtonAgregar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonAgregar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAgregar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonAgregar.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonAgregar.FocusCuesEnabled = false
        Me.ButtonAgregar.Image = My.Resources.PlusIcon
        Me.ButtonAgregar.Location = New System.Drawing.Point(108, 49)
        Me.ButtonAgregar.Name = "ButtonAgregar"
        Me.ButtonAgregar.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonAgregar.Size = New System.Drawing.Size(70, 70)
        Me.ButtonAgregar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonAgregar.TabIndex = 198
        Me.ButtonAgregar.TextColor = System.Drawing.Color.White
        '
        'ButtonEliminar
        '
        Me.ButtonEliminar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonEliminar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonEliminar.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonEliminar.FocusCuesEnabled = false
        Me.ButtonEliminar.Image = My.Resources.DeleteIcon
        Me.ButtonEliminar.Location = New System.Drawing.Point(214, 49)
        Me.ButtonEliminar.Name = "ButtonEliminar"
        Me.ButtonEliminar.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonEliminar.Size = New System.Drawing.Size(70, 70)
        Me.ButtonEliminar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonEliminar.TabIndex = 197
        Me.ButtonEliminar.TextColor = System.Drawing.Color.White
        '
        'ButtonMenos1
        '
        Me.ButtonMenos1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonMenos1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMenos1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonMenos1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonMenos1.FocusCuesEnabled = false
        Me.ButtonMenos1.Image = My.Resources.MinusIcon
        Me.ButtonMenos1.Location = New System.Drawing.Point(13, 49)
        Me.ButtonMenos1.Name = "ButtonMenos1"
        Me.ButtonMenos1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonMenos1.Size = New System.Drawing.Size(70, 70)
        Me.ButtonMenos1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonMenos1.TabIndex = 199
        Me.ButtonMenos1.TextColor = System.Drawing.Color.White
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4.FocusCuesEnabled = false
        Me.ButtonX4.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.ButtonX4.Image = My.Resources.PlusIcon
        Me.ButtonX4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ButtonX4.Location = New System.Drawing.Point(295, 46)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(163, 70)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonX4.TabIndex = 202
        Me.ButtonX4.Text = "Add New Item"
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx4.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.PanelEx4.Controls.Add(Me.Label3)
        Me.PanelEx4.Controls.Add(Me.BStatus)
        Me.PanelEx4.Controls.Add(Me.Label16)
        Me.PanelEx4.Controls.Add(Me.LStatus)
        Me.PanelEx4.Controls.Add(Me.Lastupdated)
        Me.PanelEx4.Controls.Add(Me.Label15)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(815, 11)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(476, 144)
        '
        '
        '
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Alpha = CType(0,Byte)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx4.Style.BackColor2.Alpha = CType(0,Byte)
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PanelEx4.Style.CornerDiameter = 35
        Me.PanelEx4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx4.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 215
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(34, 41)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 19)
        Me.Label3.TabIndex = 210
        Me.Label3.Text = "Status"
        '
        'BStatus
        '
        Me.BStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BStatus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BStatus.BackColor = System.Drawing.Color.Transparent
        Me.BStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BStatus.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BStatus.FocusCuesEnabled = false
        Me.BStatus.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.BStatus.Image = My.Resources.Off
        Me.BStatus.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.BStatus.ImageTextSpacing = 20
        Me.BStatus.Location = New System.Drawing.Point(303, 41)
        Me.BStatus.Name = "BStatus"
        Me.BStatus.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.BStatus.Size = New System.Drawing.Size(136, 81)
        Me.BStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.BStatus.TabIndex = 207
        Me.BStatus.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Far
        Me.BStatus.TextColor = System.Drawing.Color.White
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(211, -1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 19)
        Me.Label16.TabIndex = 208
        Me.Label16.Text = "Status"
        '
        'LStatus
        '
        Me.LStatus.AutoSize = true
        Me.LStatus.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.LStatus.ForeColor = System.Drawing.Color.White
        Me.LStatus.Location = New System.Drawing.Point(122, 41)
        Me.LStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(95, 19)
        Me.LStatus.TabIndex = 209
        Me.LStatus.Text = "UpdatedBy"
        '
        'Lastupdated
        '
        Me.Lastupdated.AutoSize = true
        Me.Lastupdated.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Lastupdated.ForeColor = System.Drawing.Color.White
        Me.Lastupdated.Location = New System.Drawing.Point(122, 92)
        Me.Lastupdated.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lastupdated.Name = "Lastupdated"
        Me.Lastupdated.Size = New System.Drawing.Size(95, 19)
        Me.Lastupdated.TabIndex = 201
        Me.Lastupdated.Text = "UpdatedBy"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(34, 92)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 19)
        Me.Label15.TabIndex = 200
        Me.Label15.Text = "Updated"
        '
        'LORderID
        '
        Me.LORderID.AutoSize = true
        Me.LORderID.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.LORderID.ForeColor = System.Drawing.Color.White
        Me.LORderID.Location = New System.Drawing.Point(163, 94)
        Me.LORderID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LORderID.Name = "LORderID"
        Me.LORderID.Size = New System.Drawing.Size(70, 19)
        Me.LORderID.TabIndex = 211
        Me.LORderID.Text = "Order Id"
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(28, 94)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 19)
        Me.Label17.TabIndex = 210
        Me.Label17.Text = "Order ID"
        '
        'TextBoxItems
        '
        Me.TextBoxItems.AutoSize = true
        Me.TextBoxItems.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.TextBoxItems.ForeColor = System.Drawing.Color.White
        Me.TextBoxItems.Location = New System.Drawing.Point(163, 244)
        Me.TextBoxItems.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBoxItems.Name = "TextBoxItems"
        Me.TextBoxItems.Size = New System.Drawing.Size(50, 19)
        Me.TextBoxItems.TabIndex = 196
        Me.TextBoxItems.Text = "Items"
        '
        'TextBoxTotal
        '
        Me.TextBoxTotal.AutoSize = true
        Me.TextBoxTotal.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.TextBoxTotal.ForeColor = System.Drawing.Color.White
        Me.TextBoxTotal.Location = New System.Drawing.Point(163, 214)
        Me.TextBoxTotal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBoxTotal.Name = "TextBoxTotal"
        Me.TextBoxTotal.Size = New System.Drawing.Size(46, 19)
        Me.TextBoxTotal.TabIndex = 195
        Me.TextBoxTotal.Text = "Total"
        '
        'TextBoxTakenby
        '
        Me.TextBoxTakenby.AutoSize = true
        Me.TextBoxTakenby.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.TextBoxTakenby.ForeColor = System.Drawing.Color.White
        Me.TextBoxTakenby.Location = New System.Drawing.Point(163, 184)
        Me.TextBoxTakenby.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBoxTakenby.Name = "TextBoxTakenby"
        Me.TextBoxTakenby.Size = New System.Drawing.Size(78, 19)
        Me.TextBoxTakenby.TabIndex = 194
        Me.TextBoxTakenby.Text = "Taken by"
        '
        'TextBoxDateOrdered
        '
        Me.TextBoxDateOrdered.AutoSize = true
        Me.TextBoxDateOrdered.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.TextBoxDateOrdered.ForeColor = System.Drawing.Color.White
        Me.TextBoxDateOrdered.Location = New System.Drawing.Point(163, 154)
        Me.TextBoxDateOrdered.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBoxDateOrdered.Name = "TextBoxDateOrdered"
        Me.TextBoxDateOrdered.Size = New System.Drawing.Size(110, 19)
        Me.TextBoxDateOrdered.TabIndex = 193
        Me.TextBoxDateOrdered.Text = "Date Ordered"
        '
        'TextBoxOrderID
        '
        Me.TextBoxOrderID.AutoSize = true
        Me.TextBoxOrderID.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.TextBoxOrderID.ForeColor = System.Drawing.Color.White
        Me.TextBoxOrderID.Location = New System.Drawing.Point(164, 124)
        Me.TextBoxOrderID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBoxOrderID.Name = "TextBoxOrderID"
        Me.TextBoxOrderID.Size = New System.Drawing.Size(70, 19)
        Me.TextBoxOrderID.TabIndex = 192
        Me.TextBoxOrderID.Text = "Order Id"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = false
        Me.DataGridView1.AllowUserToDeleteRows = false
        Me.DataGridView1.AllowUserToResizeColumns = false
        Me.DataGridView1.AllowUserToResizeRows = false
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdProductreg, Me.Qty, Me.ProductName})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView1.Location = New System.Drawing.Point(815, 310)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DataGridView1.MultiSelect = false
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = false
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DataGridView1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(488, 304)
        Me.DataGridView1.TabIndex = 173
        '
        'IdProductreg
        '
        Me.IdProductreg.HeaderText = "IdProduct"
        Me.IdProductreg.MinimumWidth = 6
        Me.IdProductreg.Name = "IdProductreg"
        Me.IdProductreg.Visible = false
        Me.IdProductreg.Width = 70
        '
        'Qty
        '
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle4
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MaxInputLength = 4
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 50
        '
        'ProductName
        '
        Me.ProductName.HeaderText = "Desc"
        Me.ProductName.MinimumWidth = 6
        Me.ProductName.Name = "ProductName"
        Me.ProductName.Width = 400
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(28, 244)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 19)
        Me.Label13.TabIndex = 188
        Me.Label13.Text = "Items"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(28, 214)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 19)
        Me.Label12.TabIndex = 186
        Me.Label12.Text = "Total"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(28, 184)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 19)
        Me.Label11.TabIndex = 184
        Me.Label11.Text = "Taken by"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(28, 154)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 19)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "Date Ordered"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(29, 124)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 19)
        Me.Label9.TabIndex = 180
        Me.Label9.Text = "Contact Order"
        '
        'ButtonHappyFace
        '
        Me.ButtonHappyFace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonHappyFace.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonHappyFace.BackColor = System.Drawing.Color.Transparent
        Me.ButtonHappyFace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonHappyFace.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonHappyFace.FocusCuesEnabled = false
        Me.ButtonHappyFace.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.ButtonHappyFace.Image = My.Resources.happyface
        Me.ButtonHappyFace.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ButtonHappyFace.Location = New System.Drawing.Point(386, 84)
        Me.ButtonHappyFace.Name = "ButtonHappyFace"
        Me.ButtonHappyFace.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonHappyFace.Size = New System.Drawing.Size(118, 70)
        Me.ButtonHappyFace.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonHappyFace.TabIndex = 179
        Me.ButtonHappyFace.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Far
        Me.ButtonHappyFace.TextColor = System.Drawing.Color.White
        '
        'ButtonSadFace
        '
        Me.ButtonSadFace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonSadFace.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonSadFace.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSadFace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonSadFace.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonSadFace.FocusCuesEnabled = false
        Me.ButtonSadFace.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.ButtonSadFace.Image = My.Resources.sadface
        Me.ButtonSadFace.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ButtonSadFace.Location = New System.Drawing.Point(529, 85)
        Me.ButtonSadFace.Name = "ButtonSadFace"
        Me.ButtonSadFace.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonSadFace.Size = New System.Drawing.Size(114, 70)
        Me.ButtonSadFace.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonSadFace.TabIndex = 178
        Me.ButtonSadFace.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Far
        Me.ButtonSadFace.TextColor = System.Drawing.Color.White
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX5.FocusCuesEnabled = false
        Me.ButtonX5.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.ButtonX5.Image = My.Resources.Tick_02
        Me.ButtonX5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ButtonX5.ImageTextSpacing = 20
        Me.ButtonX5.Location = New System.Drawing.Point(573, 225)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX5.Size = New System.Drawing.Size(180, 80)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonX5.TabIndex = 177
        Me.ButtonX5.Text = "Save"
        Me.ButtonX5.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Far
        Me.ButtonX5.TextColor = System.Drawing.Color.White
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(386, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 19)
        Me.Label4.TabIndex = 171
        Me.Label4.Text = "Telefono"
        '
        'Telefono
        '
        Me.Telefono.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Telefono.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.Telefono.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.Telefono.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Telefono.Border.BackColor = System.Drawing.Color.White
        Me.Telefono.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Telefono.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Telefono.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Telefono.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.Telefono.Border.Class = "TextBoxBorder"
        Me.Telefono.Border.CornerDiameter = 15
        Me.Telefono.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Telefono.DisabledBackColor = System.Drawing.Color.White
        Me.Telefono.Enabled = false
        Me.Telefono.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Telefono.ForeColor = System.Drawing.Color.Black
        Me.Telefono.Location = New System.Drawing.Point(460, 11)
        Me.Telefono.Name = "Telefono"
        Me.Telefono.PreventEnterBeep = true
        Me.Telefono.Size = New System.Drawing.Size(293, 40)
        Me.Telefono.TabIndex = 170
        Me.Telefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'desc
        '
        Me.desc.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.desc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.desc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.desc.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.desc.Border.BackColor = System.Drawing.Color.White
        Me.desc.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.desc.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.desc.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.desc.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.desc.Border.Class = "TextBoxBorder"
        Me.desc.Border.CornerDiameter = 15
        Me.desc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.desc.DisabledBackColor = System.Drawing.Color.White
        Me.desc.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Bold)
        Me.desc.ForeColor = System.Drawing.Color.Black
        Me.desc.Location = New System.Drawing.Point(32, 499)
        Me.desc.Multiline = true
        Me.desc.Name = "desc"
        Me.desc.PreventEnterBeep = true
        Me.desc.Size = New System.Drawing.Size(768, 121)
        Me.desc.TabIndex = 166
        Me.desc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(6, 20)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 19)
        Me.Label7.TabIndex = 167
        Me.Label7.Text = "Contact"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(30, 475)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 19)
        Me.Label8.TabIndex = 169
        Me.Label8.Text = "Description"
        '
        'LName
        '
        Me.LName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.LName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.LName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LName.Border.BackColor = System.Drawing.Color.White
        Me.LName.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LName.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LName.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LName.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LName.Border.Class = "TextBoxBorder"
        Me.LName.Border.CornerDiameter = 15
        Me.LName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LName.DisabledBackColor = System.Drawing.Color.White
        Me.LName.Enabled = false
        Me.LName.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.LName.ForeColor = System.Drawing.Color.Black
        Me.LName.Location = New System.Drawing.Point(78, 11)
        Me.LName.Name = "LName"
        Me.LName.PreventEnterBeep = true
        Me.LName.Size = New System.Drawing.Size(293, 40)
        Me.LName.TabIndex = 168
        Me.LName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.FocusCuesEnabled = false
        Me.ButtonX1.Image = My.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(558, 680)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(88, 66)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.FocusCuesEnabled = false
        Me.ButtonX2.Image = My.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(745, 677)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(70, 69)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueGlass
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(601, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 19)
        Me.Label6.TabIndex = 167
        Me.Label6.Text = "Update Orders"
        '
        'DiaOrdersUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "DiaOrdersUpdate"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orders"
        Me.PanelEx1.ResumeLayout(false)
        Me.PanelEx1.PerformLayout
        CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelEx2.ResumeLayout(false)
        Me.PanelEx2.PerformLayout
        Me.PanelEx5.ResumeLayout(false)
        Me.PanelEx5.PerformLayout
        CType(Me.BSpecial,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelEx3.ResumeLayout(false)
        Me.PanelEx3.PerformLayout
        Me.PanelEx4.ResumeLayout(false)
        Me.PanelEx4.PerformLayout
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LDelivery As System.Windows.Forms.Label
    Friend WithEvents ano As System.Windows.Forms.ComboBox
    Friend WithEvents dia As System.Windows.Forms.ComboBox
    Friend WithEvents mes As System.Windows.Forms.ComboBox
    Friend WithEvents minuto As System.Windows.Forms.ComboBox
    Friend WithEvents hora As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents desc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Telefono As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonHappyFace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonSadFace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboPaid As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOrderID As System.Windows.Forms.Label
    Friend WithEvents TextBoxDateOrdered As System.Windows.Forms.Label
    Friend WithEvents TextBoxTakenby As System.Windows.Forms.Label
    Friend WithEvents TextBoxItems As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotal As System.Windows.Forms.Label
    Friend WithEvents ButtonMenos1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonAgregar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonEliminar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Lastupdated As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IdProductreg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Special As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BSpecial As System.Windows.Forms.PictureBox
    Friend WithEvents BStatus As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LORderID As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents EmailButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label_ecom As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
