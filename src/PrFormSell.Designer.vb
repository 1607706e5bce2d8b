Partial Class PrFormSell
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrFormSell))
        Me.EcomNewOrderTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_BlockScreen = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Items = New System.Windows.Forms.Label()
        Me.CATESLABEL = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LABELTVQ = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ULTIMOVUELTO = New System.Windows.Forms.Label()
        Me.LabelREbate = New System.Windows.Forms.Label()
        Me.Labe5 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelSUBTOTAL = New System.Windows.Forms.Label()
        Me.LabelTPS = New System.Windows.Forms.Label()
        Me.LTotalTotal1 = New System.Windows.Forms.Label()
        Me.LUSUARIO = New System.Windows.Forms.Label()
        Me.ButtonSalir = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Informacion = New System.Windows.Forms.RichTextBox()
        Me.DataGridOrders = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.person_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.order_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PorcenBoton = New System.Windows.Forms.Button()
        Me.NoDescuentoboton = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ButtonHoldOn = New System.Windows.Forms.Button()
        Me.BotonEliminarHold = New System.Windows.Forms.Button()
        Me.SAVEHOLD = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonX5 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BACTH_LABEL = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelOrderNumber = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LABCASHIER = New System.Windows.Forms.Label()
        Me.LABELIDCASHIER = New System.Windows.Forms.Label()
        Me.Hora = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Idproduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.combo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jourid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.MSG_transsac = New System.Windows.Forms.Label()
        Me.InfoMethod = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NoBatchestosentRevenueLabel = New System.Windows.Forms.Label()
        Me.OnlinemodeLabel = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.Label_transsacion = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonVender = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonMenos1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonAgregar = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonEliminar = New DevComponents.DotNetBar.ButtonX()
        Me.TimerSoundREpetition = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel1.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EcomNewOrderTimer
        '
        Me.EcomNewOrderTimer.Enabled = True
        Me.EcomNewOrderTimer.Interval = 60000
        '
        'Timer_BlockScreen
        '
        Me.Timer_BlockScreen.Enabled = True
        Me.Timer_BlockScreen.Interval = 100000
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Items)
        Me.Panel1.Controls.Add(Me.CATESLABEL)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LABELTVQ)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ULTIMOVUELTO)
        Me.Panel1.Controls.Add(Me.LabelREbate)
        Me.Panel1.Controls.Add(Me.Labe5)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.ButtonX24)
        Me.Panel1.Controls.Add(Me.LabelSUBTOTAL)
        Me.Panel1.Controls.Add(Me.LabelTPS)
        Me.Panel1.Controls.Add(Me.LTotalTotal1)
        Me.Panel1.Controls.Add(Me.LUSUARIO)
        Me.Panel1.Controls.Add(Me.ButtonSalir)
        Me.Panel1.Location = New System.Drawing.Point(17, 902)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1873, 295)
        Me.Panel1.TabIndex = 143
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label7.Location = New System.Drawing.Point(19, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 22)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "Articles"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Items
        '
        Me.Items.BackColor = System.Drawing.Color.Transparent
        Me.Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Items.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Items.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Items.Location = New System.Drawing.Point(362, 31)
        Me.Items.Name = "Items"
        Me.Items.Size = New System.Drawing.Size(252, 32)
        Me.Items.TabIndex = 125
        Me.Items.Text = "0"
        Me.Items.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CATESLABEL
        '
        Me.CATESLABEL.AutoSize = True
        Me.CATESLABEL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CATESLABEL.ForeColor = System.Drawing.Color.DarkOrange
        Me.CATESLABEL.Location = New System.Drawing.Point(3, 260)
        Me.CATESLABEL.Name = "CATESLABEL"
        Me.CATESLABEL.Size = New System.Drawing.Size(1409, 22)
        Me.CATESLABEL.TabIndex = 140
        Me.CATESLABEL.Text = "chjjjjjjjjjjjjjjjjjjjjjjjjjjjjjjjjggyu7e5t6ru7tryu1fgh65j465fgh4j65fg4hj654fgh6j4" &
    "f6g5h4j6+f5ghjfghjfghjfghj65fg4h6j5f4gh65j4f65gh4jfghjg4hj+fg4h+jf4gh+j654fghj"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Location = New System.Drawing.Point(19, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 32)
        Me.Label4.TabIndex = 131
        Me.Label4.Text = "Impôts Tvq"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LABELTVQ
        '
        Me.LABELTVQ.BackColor = System.Drawing.Color.Transparent
        Me.LABELTVQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LABELTVQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LABELTVQ.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LABELTVQ.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LABELTVQ.Location = New System.Drawing.Point(362, 130)
        Me.LABELTVQ.Name = "LABELTVQ"
        Me.LABELTVQ.Size = New System.Drawing.Size(252, 32)
        Me.LABELTVQ.TabIndex = 130
        Me.LABELTVQ.Text = "0"
        Me.LABELTVQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.Location = New System.Drawing.Point(19, 166)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 32)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Rabais"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ULTIMOVUELTO
        '
        Me.ULTIMOVUELTO.AutoSize = True
        Me.ULTIMOVUELTO.BackColor = System.Drawing.Color.Transparent
        Me.ULTIMOVUELTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ULTIMOVUELTO.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ULTIMOVUELTO.ForeColor = System.Drawing.Color.White
        Me.ULTIMOVUELTO.Location = New System.Drawing.Point(630, 123)
        Me.ULTIMOVUELTO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ULTIMOVUELTO.Name = "ULTIMOVUELTO"
        Me.ULTIMOVUELTO.Size = New System.Drawing.Size(421, 26)
        Me.ULTIMOVUELTO.TabIndex = 120
        Me.ULTIMOVUELTO.Text = "LAst Transaciotn was for 14.50$ at 17:35"
        '
        'LabelREbate
        '
        Me.LabelREbate.BackColor = System.Drawing.Color.Transparent
        Me.LabelREbate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelREbate.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LabelREbate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelREbate.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelREbate.Location = New System.Drawing.Point(362, 163)
        Me.LabelREbate.Name = "LabelREbate"
        Me.LabelREbate.Size = New System.Drawing.Size(252, 32)
        Me.LabelREbate.TabIndex = 128
        Me.LabelREbate.Text = "0"
        Me.LabelREbate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labe5
        '
        Me.Labe5.BackColor = System.Drawing.Color.Transparent
        Me.Labe5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Labe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Labe5.ForeColor = System.Drawing.Color.White
        Me.Labe5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Labe5.Location = New System.Drawing.Point(19, 55)
        Me.Labe5.Name = "Labe5"
        Me.Labe5.Size = New System.Drawing.Size(157, 32)
        Me.Labe5.TabIndex = 127
        Me.Labe5.Text = "Sous-Total"
        Me.Labe5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Location = New System.Drawing.Point(19, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 32)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Impôts Tps"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX24
        '
        Me.ButtonX24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX24.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX24.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX24.BackgroundImage = My.Resources.Resources.lock
        Me.ButtonX24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonX24.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonX24.FocusCuesEnabled = False
        Me.ButtonX24.Location = New System.Drawing.Point(801, 144)
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX24.Size = New System.Drawing.Size(92, 92)
        Me.ButtonX24.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX24.TabIndex = 152
        Me.ButtonX24.TextColor = System.Drawing.Color.White
        '
        'LabelSUBTOTAL
        '
        Me.LabelSUBTOTAL.BackColor = System.Drawing.Color.Transparent
        Me.LabelSUBTOTAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelSUBTOTAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LabelSUBTOTAL.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelSUBTOTAL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelSUBTOTAL.Location = New System.Drawing.Point(362, 64)
        Me.LabelSUBTOTAL.Name = "LabelSUBTOTAL"
        Me.LabelSUBTOTAL.Size = New System.Drawing.Size(252, 32)
        Me.LabelSUBTOTAL.TabIndex = 125
        Me.LabelSUBTOTAL.Text = "0"
        Me.LabelSUBTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTPS
        '
        Me.LabelTPS.BackColor = System.Drawing.Color.Transparent
        Me.LabelTPS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelTPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.LabelTPS.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelTPS.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelTPS.Location = New System.Drawing.Point(362, 97)
        Me.LabelTPS.Name = "LabelTPS"
        Me.LabelTPS.Size = New System.Drawing.Size(252, 32)
        Me.LabelTPS.TabIndex = 124
        Me.LabelTPS.Text = "0"
        Me.LabelTPS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTotalTotal1
        '
        Me.LTotalTotal1.BackColor = System.Drawing.Color.Transparent
        Me.LTotalTotal1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTotalTotal1.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTotalTotal1.ForeColor = System.Drawing.Color.Yellow
        Me.LTotalTotal1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LTotalTotal1.Location = New System.Drawing.Point(200, 187)
        Me.LTotalTotal1.Name = "LTotalTotal1"
        Me.LTotalTotal1.Size = New System.Drawing.Size(431, 67)
        Me.LTotalTotal1.TabIndex = 122
        Me.LTotalTotal1.Text = "0.00"
        Me.LTotalTotal1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LUSUARIO
        '
        Me.LUSUARIO.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LUSUARIO.BackColor = System.Drawing.Color.Transparent
        Me.LUSUARIO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LUSUARIO.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUSUARIO.ForeColor = System.Drawing.Color.White
        Me.LUSUARIO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LUSUARIO.Location = New System.Drawing.Point(632, 233)
        Me.LUSUARIO.Name = "LUSUARIO"
        Me.LUSUARIO.Size = New System.Drawing.Size(430, 19)
        Me.LUSUARIO.TabIndex = 124
        Me.LUSUARIO.Text = "USUARIOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOOO"
        Me.LUSUARIO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonSalir
        '
        Me.ButtonSalir.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSalir.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSalir.BackgroundImage = My.Resources.Resources.Login_01
        Me.ButtonSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSalir.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonSalir.FocusCuesEnabled = False
        Me.ButtonSalir.Location = New System.Drawing.Point(1756, 173)
        Me.ButtonSalir.Name = "ButtonSalir"
        Me.ButtonSalir.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonSalir.Size = New System.Drawing.Size(100, 100)
        Me.ButtonSalir.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonSalir.TabIndex = 145
        Me.ButtonSalir.TextColor = System.Drawing.Color.White
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.PanelEx2.Controls.Add(Me.RichTextBox1)
        Me.PanelEx2.Controls.Add(Me.Informacion)
        Me.PanelEx2.Controls.Add(Me.DataGridOrders)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(1497, 125)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(396, 914)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx2.Style.BorderColor.Alpha = CType(0, Byte)
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx2.Style.CornerDiameter = 10
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx2.Style.ForeColor.Color = System.Drawing.Color.Gray
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 173
        Me.PanelEx2.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(393, 195)
        Me.RichTextBox1.TabIndex = 154
        Me.RichTextBox1.Text = ""
        '
        'Informacion
        '
        Me.Informacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Informacion.Location = New System.Drawing.Point(0, 204)
        Me.Informacion.Name = "Informacion"
        Me.Informacion.Size = New System.Drawing.Size(393, 696)
        Me.Informacion.TabIndex = 153
        Me.Informacion.Text = ""
        '
        'DataGridOrders
        '
        Me.DataGridOrders.AllowUserToAddRows = False
        Me.DataGridOrders.AllowUserToDeleteRows = False
        Me.DataGridOrders.AllowUserToResizeColumns = False
        Me.DataGridOrders.AllowUserToResizeRows = False
        Me.DataGridOrders.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridOrders.BackgroundColor = System.Drawing.Color.White
        Me.DataGridOrders.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridOrders.CausesValidation = False
        Me.DataGridOrders.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrders.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridOrders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.person_id, Me.order_id})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridOrders.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridOrders.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridOrders.Location = New System.Drawing.Point(-5, 611)
        Me.DataGridOrders.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridOrders.MultiSelect = False
        Me.DataGridOrders.Name = "DataGridOrders"
        Me.DataGridOrders.ReadOnly = True
        Me.DataGridOrders.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrders.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridOrders.RowHeadersVisible = False
        Me.DataGridOrders.RowHeadersWidth = 25
        Me.DataGridOrders.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridOrders.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridOrders.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridOrders.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridOrders.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
        Me.DataGridOrders.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridOrders.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridOrders.RowTemplate.Height = 24
        Me.DataGridOrders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridOrders.Size = New System.Drawing.Size(366, 253)
        Me.DataGridOrders.TabIndex = 152
        Me.DataGridOrders.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 170
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.FillWeight = 240.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'person_id
        '
        Me.person_id.HeaderText = "person_id"
        Me.person_id.MinimumWidth = 6
        Me.person_id.Name = "person_id"
        Me.person_id.ReadOnly = True
        Me.person_id.Visible = False
        Me.person_id.Width = 125
        '
        'order_id
        '
        Me.order_id.HeaderText = "order_id"
        Me.order_id.MinimumWidth = 6
        Me.order_id.Name = "order_id"
        Me.order_id.ReadOnly = True
        Me.order_id.Visible = False
        Me.order_id.Width = 125
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ItemSize = New System.Drawing.Size(100, 50)
        Me.TabControl1.Location = New System.Drawing.Point(640, 125)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(850, 900)
        Me.TabControl1.TabIndex = 146
        Me.TabControl1.Visible = False
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AccessibleName = ""
        Me.ExpandablePanel1.AnimationTime = 50
        Me.ExpandablePanel1.CanvasColor = System.Drawing.Color.Silver
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ExpandablePanel1.Controls.Add(Me.TabControl3)
        Me.ExpandablePanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel1.ExpandOnTitleClick = True
        Me.ExpandablePanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel1.HideControlsWhenCollapsed = True
        Me.ExpandablePanel1.Location = New System.Drawing.Point(640, 81)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(900, 897)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.ExpandablePanel1.Style.BackColor2.Color = System.Drawing.Color.DimGray
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.Color = System.Drawing.Color.White
        Me.ExpandablePanel1.Style.BorderWidth = 2
        Me.ExpandablePanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExpandablePanel1.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 169
        Me.ExpandablePanel1.TitleHeight = 40
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.Color = System.Drawing.Color.White
        Me.ExpandablePanel1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExpandablePanel1.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel1.TitleStyle.ForeColor.Color = System.Drawing.Color.White
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Operations"
        Me.ExpandablePanel1.UseWaitCursor = True
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.ItemSize = New System.Drawing.Size(60, 40)
        Me.TabControl3.Location = New System.Drawing.Point(13, 47)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(874, 836)
        Me.TabControl3.TabIndex = 208
        Me.TabControl3.UseWaitCursor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.PorcenBoton)
        Me.TabPage1.Controls.Add(Me.NoDescuentoboton)
        Me.TabPage1.Controls.Add(Me.Button13)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Controls.Add(Me.ButtonHoldOn)
        Me.TabPage1.Controls.Add(Me.BotonEliminarHold)
        Me.TabPage1.Controls.Add(Me.SAVEHOLD)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.ButtonX5)
        Me.TabPage1.Controls.Add(Me.Button15)
        Me.TabPage1.Location = New System.Drawing.Point(4, 44)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(866, 788)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Oprations"
        Me.TabPage1.UseWaitCursor = True
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Image = My.Resources.Resources.Untitled
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(700, 553)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 120)
        Me.Button4.TabIndex = 228
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.UseWaitCursor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Image = My.Resources.Resources.Lot
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(511, 553)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 120)
        Me.Button2.TabIndex = 227
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.UseWaitCursor = True
        '
        'Button12
        '
        Me.Button12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Image = My.Resources.Resources.Dollar
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button12.Location = New System.Drawing.Point(9, 387)
        Me.Button12.Margin = New System.Windows.Forms.Padding(2)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(120, 120)
        Me.Button12.TabIndex = 226
        Me.Button12.Text = "CHANGER LE PRIX"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button12.UseWaitCursor = True
        '
        'Button11
        '
        Me.Button11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Image = My.Resources.Resources.inventoryIcon
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button11.Location = New System.Drawing.Point(190, 553)
        Me.Button11.Margin = New System.Windows.Forms.Padding(2)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(120, 120)
        Me.Button11.TabIndex = 223
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.UseVisualStyleBackColor = False
        Me.Button11.UseWaitCursor = True
        Me.Button11.Visible = False
        '
        'PorcenBoton
        '
        Me.PorcenBoton.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PorcenBoton.BackColor = System.Drawing.Color.Transparent
        Me.PorcenBoton.FlatAppearance.BorderSize = 0
        Me.PorcenBoton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PorcenBoton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorcenBoton.ForeColor = System.Drawing.Color.White
        Me.PorcenBoton.Image = My.Resources.Resources.PorcentajeIcon
        Me.PorcenBoton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PorcenBoton.Location = New System.Drawing.Point(511, 55)
        Me.PorcenBoton.Margin = New System.Windows.Forms.Padding(2)
        Me.PorcenBoton.Name = "PorcenBoton"
        Me.PorcenBoton.Size = New System.Drawing.Size(120, 120)
        Me.PorcenBoton.TabIndex = 221
        Me.PorcenBoton.Text = "Discount"
        Me.PorcenBoton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PorcenBoton.UseVisualStyleBackColor = False
        Me.PorcenBoton.UseWaitCursor = True
        '
        'NoDescuentoboton
        '
        Me.NoDescuentoboton.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NoDescuentoboton.BackColor = System.Drawing.Color.Transparent
        Me.NoDescuentoboton.FlatAppearance.BorderSize = 0
        Me.NoDescuentoboton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NoDescuentoboton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoDescuentoboton.ForeColor = System.Drawing.Color.White
        Me.NoDescuentoboton.Image = My.Resources.Resources.Reload_01
        Me.NoDescuentoboton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NoDescuentoboton.Location = New System.Drawing.Point(700, 55)
        Me.NoDescuentoboton.Margin = New System.Windows.Forms.Padding(2)
        Me.NoDescuentoboton.Name = "NoDescuentoboton"
        Me.NoDescuentoboton.Size = New System.Drawing.Size(120, 120)
        Me.NoDescuentoboton.TabIndex = 220
        Me.NoDescuentoboton.Text = "Clear Disc"
        Me.NoDescuentoboton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.NoDescuentoboton.UseVisualStyleBackColor = False
        Me.NoDescuentoboton.UseWaitCursor = True
        '
        'Button13
        '
        Me.Button13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Image = My.Resources.Resources.RetiroIcon
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button13.Location = New System.Drawing.Point(9, 221)
        Me.Button13.Margin = New System.Windows.Forms.Padding(2)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(120, 120)
        Me.Button13.TabIndex = 219
        Me.Button13.Text = "Withdrawal "
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.UseWaitCursor = True
        '
        'Button9
        '
        Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Image = My.Resources.Resources.bluesumpng111
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.Location = New System.Drawing.Point(700, 387)
        Me.Button9.Margin = New System.Windows.Forms.Padding(2)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(120, 120)
        Me.Button9.TabIndex = 218
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.UseWaitCursor = True
        '
        'ButtonHoldOn
        '
        Me.ButtonHoldOn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonHoldOn.BackColor = System.Drawing.Color.Transparent
        Me.ButtonHoldOn.FlatAppearance.BorderSize = 0
        Me.ButtonHoldOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonHoldOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHoldOn.ForeColor = System.Drawing.Color.White
        Me.ButtonHoldOn.Image = My.Resources.Resources.HoldOn
        Me.ButtonHoldOn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonHoldOn.Location = New System.Drawing.Point(9, 55)
        Me.ButtonHoldOn.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonHoldOn.Name = "ButtonHoldOn"
        Me.ButtonHoldOn.Size = New System.Drawing.Size(120, 120)
        Me.ButtonHoldOn.TabIndex = 217
        Me.ButtonHoldOn.Text = "Hold"
        Me.ButtonHoldOn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonHoldOn.UseVisualStyleBackColor = False
        Me.ButtonHoldOn.UseWaitCursor = True
        '
        'BotonEliminarHold
        '
        Me.BotonEliminarHold.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BotonEliminarHold.BackColor = System.Drawing.Color.Transparent
        Me.BotonEliminarHold.FlatAppearance.BorderSize = 0
        Me.BotonEliminarHold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonEliminarHold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminarHold.ForeColor = System.Drawing.Color.White
        Me.BotonEliminarHold.Image = My.Resources.Resources.GarbageIcon
        Me.BotonEliminarHold.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BotonEliminarHold.Location = New System.Drawing.Point(190, 221)
        Me.BotonEliminarHold.Margin = New System.Windows.Forms.Padding(2)
        Me.BotonEliminarHold.Name = "BotonEliminarHold"
        Me.BotonEliminarHold.Size = New System.Drawing.Size(120, 120)
        Me.BotonEliminarHold.TabIndex = 216
        Me.BotonEliminarHold.Text = "Del Hold"
        Me.BotonEliminarHold.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BotonEliminarHold.UseVisualStyleBackColor = False
        Me.BotonEliminarHold.UseWaitCursor = True
        '
        'SAVEHOLD
        '
        Me.SAVEHOLD.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.SAVEHOLD.BackColor = System.Drawing.Color.Transparent
        Me.SAVEHOLD.FlatAppearance.BorderSize = 0
        Me.SAVEHOLD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SAVEHOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAVEHOLD.ForeColor = System.Drawing.Color.White
        Me.SAVEHOLD.Image = My.Resources.Resources.SaveHoldonIcon
        Me.SAVEHOLD.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SAVEHOLD.Location = New System.Drawing.Point(190, 55)
        Me.SAVEHOLD.Margin = New System.Windows.Forms.Padding(2)
        Me.SAVEHOLD.Name = "SAVEHOLD"
        Me.SAVEHOLD.Size = New System.Drawing.Size(120, 120)
        Me.SAVEHOLD.TabIndex = 215
        Me.SAVEHOLD.Text = "Save Hold"
        Me.SAVEHOLD.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SAVEHOLD.UseVisualStyleBackColor = False
        Me.SAVEHOLD.UseWaitCursor = True
        '
        'Button7
        '
        Me.Button7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Image = My.Resources.Resources.bills
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.Location = New System.Drawing.Point(700, 221)
        Me.Button7.Margin = New System.Windows.Forms.Padding(2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(120, 120)
        Me.Button7.TabIndex = 212
        Me.Button7.Text = "Print"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.UseWaitCursor = True
        '
        'Button10
        '
        Me.Button10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Image = My.Resources.Resources.calculIcon
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button10.Location = New System.Drawing.Point(511, 387)
        Me.Button10.Margin = New System.Windows.Forms.Padding(2)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(120, 120)
        Me.Button10.TabIndex = 211
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.UseWaitCursor = True
        '
        'Button6
        '
        Me.Button6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Image = My.Resources.Resources.free_online_shopping_icon_2024_thumb
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(190, 387)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(120, 120)
        Me.Button6.TabIndex = 209
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.UseWaitCursor = True
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Image = My.Resources.Resources.OrderIcon
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(511, 221)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 120)
        Me.Button3.TabIndex = 207
        Me.Button3.Text = "Orders"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.UseWaitCursor = True
        '
        'ButtonX5
        '
        Me.ButtonX5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX5.FlatAppearance.BorderSize = 0
        Me.ButtonX5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX5.ForeColor = System.Drawing.Color.White
        Me.ButtonX5.Image = My.Resources.Resources.contacts
        Me.ButtonX5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonX5.Location = New System.Drawing.Point(9, 553)
        Me.ButtonX5.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(120, 120)
        Me.ButtonX5.TabIndex = 229
        Me.ButtonX5.Text = "Clients"
        Me.ButtonX5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonX5.UseVisualStyleBackColor = False
        Me.ButtonX5.UseWaitCursor = True
        '
        'Button15
        '
        Me.Button15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Image = My.Resources.Resources.invoices
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button15.Location = New System.Drawing.Point(190, 553)
        Me.Button15.Margin = New System.Windows.Forms.Padding(2)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(120, 120)
        Me.Button15.TabIndex = 230
        Me.Button15.Text = "Factures temporaires"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button15.UseWaitCursor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Button14)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.BACTH_LABEL)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.LabelOrderNumber)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.LABCASHIER)
        Me.TabPage2.Controls.Add(Me.LABELIDCASHIER)
        Me.TabPage2.Controls.Add(Me.Hora)
        Me.TabPage2.Location = New System.Drawing.Point(4, 44)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(866, 788)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Admin"
        Me.TabPage2.UseWaitCursor = True
        '
        'Button14
        '
        Me.Button14.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Image = My.Resources.Resources.TrainingMode
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button14.Location = New System.Drawing.Point(548, 20)
        Me.Button14.Margin = New System.Windows.Forms.Padding(2)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(120, 120)
        Me.Button14.TabIndex = 228
        Me.Button14.Text = "Training Mode"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button14.UseWaitCursor = True
        '
        'Button5
        '
        Me.Button5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Image = My.Resources.Resources.bkcoffice
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(707, 20)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 120)
        Me.Button5.TabIndex = 226
        Me.Button5.Text = "Admin"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.UseWaitCursor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(22, 97)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 19)
        Me.Label1.TabIndex = 213
        Me.Label1.Text = "Internet"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.UseWaitCursor = True
        Me.Label1.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label8.Location = New System.Drawing.Point(22, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 32)
        Me.Label8.TabIndex = 207
        Me.Label8.Text = "Lot"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.UseWaitCursor = True
        Me.Label8.Visible = False
        '
        'BACTH_LABEL
        '
        Me.BACTH_LABEL.BackColor = System.Drawing.Color.Transparent
        Me.BACTH_LABEL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BACTH_LABEL.ForeColor = System.Drawing.Color.DodgerBlue
        Me.BACTH_LABEL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BACTH_LABEL.Location = New System.Drawing.Point(124, 137)
        Me.BACTH_LABEL.Name = "BACTH_LABEL"
        Me.BACTH_LABEL.Size = New System.Drawing.Size(220, 31)
        Me.BACTH_LABEL.TabIndex = 205
        Me.BACTH_LABEL.Text = "0"
        Me.BACTH_LABEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BACTH_LABEL.UseWaitCursor = True
        Me.BACTH_LABEL.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label9.Location = New System.Drawing.Point(22, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 32)
        Me.Label9.TabIndex = 208
        Me.Label9.Text = "Commande"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.UseWaitCursor = True
        Me.Label9.Visible = False
        '
        'LabelOrderNumber
        '
        Me.LabelOrderNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelOrderNumber.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelOrderNumber.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelOrderNumber.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelOrderNumber.Location = New System.Drawing.Point(124, 183)
        Me.LabelOrderNumber.Name = "LabelOrderNumber"
        Me.LabelOrderNumber.Size = New System.Drawing.Size(220, 31)
        Me.LabelOrderNumber.TabIndex = 206
        Me.LabelOrderNumber.Text = "0"
        Me.LabelOrderNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelOrderNumber.UseWaitCursor = True
        Me.LabelOrderNumber.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(124, 101)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 19)
        Me.Label6.TabIndex = 212
        Me.Label6.Text = "IP"
        Me.Label6.UseWaitCursor = True
        Me.Label6.Visible = False
        '
        'LABCASHIER
        '
        Me.LABCASHIER.BackColor = System.Drawing.Color.Transparent
        Me.LABCASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LABCASHIER.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LABCASHIER.ForeColor = System.Drawing.Color.White
        Me.LABCASHIER.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LABCASHIER.Location = New System.Drawing.Point(22, 51)
        Me.LABCASHIER.Name = "LABCASHIER"
        Me.LABCASHIER.Size = New System.Drawing.Size(69, 32)
        Me.LABCASHIER.TabIndex = 210
        Me.LABCASHIER.Text = "Caissier"
        Me.LABCASHIER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LABCASHIER.UseWaitCursor = True
        Me.LABCASHIER.Visible = False
        '
        'LABELIDCASHIER
        '
        Me.LABELIDCASHIER.BackColor = System.Drawing.Color.Transparent
        Me.LABELIDCASHIER.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LABELIDCASHIER.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LABELIDCASHIER.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LABELIDCASHIER.Location = New System.Drawing.Point(124, 52)
        Me.LABELIDCASHIER.Name = "LABELIDCASHIER"
        Me.LABELIDCASHIER.Size = New System.Drawing.Size(220, 31)
        Me.LABELIDCASHIER.TabIndex = 209
        Me.LABELIDCASHIER.Text = "0"
        Me.LABELIDCASHIER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LABELIDCASHIER.UseWaitCursor = True
        Me.LABELIDCASHIER.Visible = False
        '
        'Hora
        '
        Me.Hora.AutoSize = True
        Me.Hora.BackColor = System.Drawing.Color.Transparent
        Me.Hora.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Hora.ForeColor = System.Drawing.Color.White
        Me.Hora.Location = New System.Drawing.Point(22, 12)
        Me.Hora.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Hora.Name = "Hora"
        Me.Hora.Size = New System.Drawing.Size(56, 19)
        Me.Hora.TabIndex = 211
        Me.Hora.Text = "HORA"
        Me.Hora.UseWaitCursor = True
        Me.Hora.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CausesValidation = False
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Idproduct, Me.Description, Me.Quantity, Me.Tax1, Me.Tax2, Me.Price, Me.Total, Me.tax, Me.combo, Me.jourid})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1.GridColor = System.Drawing.Color.Gray
        Me.DataGridView1.Location = New System.Drawing.Point(15, 184)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 45
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowTemplate.Height = 45
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(621, 713)
        Me.DataGridView1.TabIndex = 140
        '
        'Idproduct
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Idproduct.DefaultCellStyle = DataGridViewCellStyle10
        Me.Idproduct.HeaderText = "Id"
        Me.Idproduct.MinimumWidth = 6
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
        Me.Description.FillWeight = 230.0!
        Me.Description.HeaderText = "Description"
        Me.Description.MinimumWidth = 6
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Description.Width = 290
        '
        'Quantity
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle8
        Me.Quantity.HeaderText = "Qté"
        Me.Quantity.MaxInputLength = 4
        Me.Quantity.MinimumWidth = 6
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        Me.Quantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Quantity.Width = 50
        '
        'Tax1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Tax1.DefaultCellStyle = DataGridViewCellStyle13
        Me.Tax1.HeaderText = "TPS"
        Me.Tax1.MinimumWidth = 6
        Me.Tax1.Name = "Tax1"
        Me.Tax1.ReadOnly = True
        Me.Tax1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tax1.Visible = False
        Me.Tax1.Width = 50
        '
        'Tax2
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Tax2.DefaultCellStyle = DataGridViewCellStyle11
        Me.Tax2.HeaderText = "TVQ"
        Me.Tax2.MinimumWidth = 6
        Me.Tax2.Name = "Tax2"
        Me.Tax2.ReadOnly = True
        Me.Tax2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tax2.Visible = False
        Me.Tax2.Width = 50
        '
        'Price
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Price.DefaultCellStyle = DataGridViewCellStyle14
        Me.Price.HeaderText = "Prix"
        Me.Price.MinimumWidth = 6
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Price.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Total
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Total.DefaultCellStyle = DataGridViewCellStyle15
        Me.Total.HeaderText = "Sous-Total"
        Me.Total.MinimumWidth = 6
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Total.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Total.Width = 120
        '
        'tax
        '
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        Me.tax.ReadOnly = True
        Me.tax.Width = 50
        '
        'combo
        '
        Me.combo.HeaderText = "combo"
        Me.combo.Name = "combo"
        Me.combo.ReadOnly = True
        Me.combo.Visible = False
        '
        'jourid
        '
        Me.jourid.HeaderText = "Journalid"
        Me.jourid.Name = "jourid"
        Me.jourid.ReadOnly = True
        Me.jourid.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.DataGridView1)
        Me.PanelEx1.Controls.Add(Me.MSG_transsac)
        Me.PanelEx1.Controls.Add(Me.InfoMethod)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.Panel2)
        Me.PanelEx1.Controls.Add(Me.Label_transsacion)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.ExpandablePanel1)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.ButtonCancelar)
        Me.PanelEx1.Controls.Add(Me.ButtonVender)
        Me.PanelEx1.Controls.Add(Me.ButtonMenos1)
        Me.PanelEx1.Controls.Add(Me.ButtonAgregar)
        Me.PanelEx1.Controls.Add(Me.ButtonEliminar)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 7)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1897, 1188)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 135
        '
        'MSG_transsac
        '
        Me.MSG_transsac.AutoSize = True
        Me.MSG_transsac.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSG_transsac.ForeColor = System.Drawing.Color.Lime
        Me.MSG_transsac.Location = New System.Drawing.Point(7, 2)
        Me.MSG_transsac.Name = "MSG_transsac"
        Me.MSG_transsac.Size = New System.Drawing.Size(262, 24)
        Me.MSG_transsac.TabIndex = 212
        Me.MSG_transsac.Text = "HAciendo un Partial refund"
        Me.MSG_transsac.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoMethod
        '
        Me.InfoMethod.AutoSize = True
        Me.InfoMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoMethod.ForeColor = System.Drawing.Color.DarkOrange
        Me.InfoMethod.Location = New System.Drawing.Point(16, 899)
        Me.InfoMethod.Name = "InfoMethod"
        Me.InfoMethod.Size = New System.Drawing.Size(0, 24)
        Me.InfoMethod.TabIndex = 205
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.NoBatchestosentRevenueLabel)
        Me.Panel2.Controls.Add(Me.OnlinemodeLabel)
        Me.Panel2.Controls.Add(Me.MessageLabel)
        Me.Panel2.ForeColor = System.Drawing.Color.Lime
        Me.Panel2.Location = New System.Drawing.Point(640, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(851, 70)
        Me.Panel2.TabIndex = 201
        Me.Panel2.Visible = False
        '
        'NoBatchestosentRevenueLabel
        '
        Me.NoBatchestosentRevenueLabel.AutoSize = True
        Me.NoBatchestosentRevenueLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoBatchestosentRevenueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoBatchestosentRevenueLabel.ForeColor = System.Drawing.Color.Lime
        Me.NoBatchestosentRevenueLabel.Location = New System.Drawing.Point(3, 49)
        Me.NoBatchestosentRevenueLabel.Name = "NoBatchestosentRevenueLabel"
        Me.NoBatchestosentRevenueLabel.Size = New System.Drawing.Size(249, 20)
        Me.NoBatchestosentRevenueLabel.TabIndex = 187
        Me.NoBatchestosentRevenueLabel.Text = "Factures à envoyer - Revenu :"
        '
        'OnlinemodeLabel
        '
        Me.OnlinemodeLabel.AutoSize = True
        Me.OnlinemodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnlinemodeLabel.ForeColor = System.Drawing.Color.Lime
        Me.OnlinemodeLabel.Location = New System.Drawing.Point(3, 23)
        Me.OnlinemodeLabel.Name = "OnlinemodeLabel"
        Me.OnlinemodeLabel.Size = New System.Drawing.Size(104, 20)
        Me.OnlinemodeLabel.TabIndex = 186
        Me.OnlinemodeLabel.Text = "OnlineMode"
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.ForeColor = System.Drawing.Color.Lime
        Me.MessageLabel.Location = New System.Drawing.Point(3, 0)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(250, 20)
        Me.MessageLabel.TabIndex = 185
        Me.MessageLabel.Text = "WEB-SRM Connection broken"
        '
        'Label_transsacion
        '
        Me.Label_transsacion.AutoSize = True
        Me.Label_transsacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_transsacion.ForeColor = System.Drawing.Color.Orange
        Me.Label_transsacion.Location = New System.Drawing.Point(7, 28)
        Me.Label_transsacion.Name = "Label_transsacion"
        Me.Label_transsacion.Size = New System.Drawing.Size(232, 24)
        Me.Label_transsacion.TabIndex = 194
        Me.Label_transsacion.Text = "WEB-SRM Transsaction"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1779, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 187
        Me.PictureBox3.TabStop = False
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonCancelar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonCancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonCancelar.FocusCuesEnabled = False
        Me.ButtonCancelar.Image = My.Resources.Resources.Delete_01
        Me.ButtonCancelar.ImageFixedSize = New System.Drawing.Size(80, 80)
        Me.ButtonCancelar.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ButtonCancelar.Location = New System.Drawing.Point(398, 65)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonCancelar.Size = New System.Drawing.Size(100, 100)
        Me.ButtonCancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonCancelar.TabIndex = 179
        Me.ButtonCancelar.TextColor = System.Drawing.Color.White
        '
        'ButtonVender
        '
        Me.ButtonVender.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonVender.BackColor = System.Drawing.Color.Transparent
        Me.ButtonVender.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonVender.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonVender.FocusCuesEnabled = False
        Me.ButtonVender.Image = My.Resources.Resources.Tick_02
        Me.ButtonVender.ImageFixedSize = New System.Drawing.Size(80, 80)
        Me.ButtonVender.Location = New System.Drawing.Point(527, 65)
        Me.ButtonVender.Name = "ButtonVender"
        Me.ButtonVender.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonVender.Size = New System.Drawing.Size(100, 100)
        Me.ButtonVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonVender.TabIndex = 178
        Me.ButtonVender.TextColor = System.Drawing.Color.White
        '
        'ButtonMenos1
        '
        Me.ButtonMenos1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonMenos1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMenos1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonMenos1.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonMenos1.FocusCuesEnabled = False
        Me.ButtonMenos1.Image = My.Resources.Resources.MinusIcon
        Me.ButtonMenos1.ImageFixedSize = New System.Drawing.Size(110, 100)
        Me.ButtonMenos1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ButtonMenos1.Location = New System.Drawing.Point(11, 65)
        Me.ButtonMenos1.Name = "ButtonMenos1"
        Me.ButtonMenos1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonMenos1.Size = New System.Drawing.Size(100, 100)
        Me.ButtonMenos1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonMenos1.TabIndex = 177
        Me.ButtonMenos1.TextColor = System.Drawing.Color.White
        '
        'ButtonAgregar
        '
        Me.ButtonAgregar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonAgregar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAgregar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonAgregar.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonAgregar.FocusCuesEnabled = False
        Me.ButtonAgregar.Image = My.Resources.Resources.PlusIcon
        Me.ButtonAgregar.ImageFixedSize = New System.Drawing.Size(110, 100)
        Me.ButtonAgregar.Location = New System.Drawing.Point(140, 65)
        Me.ButtonAgregar.Name = "ButtonAgregar"
        Me.ButtonAgregar.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonAgregar.Size = New System.Drawing.Size(100, 100)
        Me.ButtonAgregar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonAgregar.TabIndex = 176
        Me.ButtonAgregar.TextColor = System.Drawing.Color.White
        '
        'ButtonEliminar
        '
        Me.ButtonEliminar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonEliminar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonEliminar.ColorTable = DevComponents.DotNetBar.eButtonColor.White
        Me.ButtonEliminar.FocusCuesEnabled = False
        Me.ButtonEliminar.Image = My.Resources.Resources.DeleteIcon
        Me.ButtonEliminar.ImageFixedSize = New System.Drawing.Size(110, 100)
        Me.ButtonEliminar.Location = New System.Drawing.Point(269, 65)
        Me.ButtonEliminar.Name = "ButtonEliminar"
        Me.ButtonEliminar.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonEliminar.Size = New System.Drawing.Size(100, 100)
        Me.ButtonEliminar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonEliminar.TabIndex = 175
        Me.ButtonEliminar.TextColor = System.Drawing.Color.White
        '
        'TimerSoundREpetition
        '
        Me.TimerSoundREpetition.Interval = 10000
        '
        'PrFormSell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1920, 1200)
        Me.Controls.Add(Me.PanelEx1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(1920, 1200)
        Me.Name = "PrFormSell"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Norrolio Selling"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.DataGridOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
