<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DiaOpenCashiers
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pusuario = New System.Windows.Forms.Label()
        Me.Pusuario1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ClosingsCommentsLAbel = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.VInitialCash = New System.Windows.Forms.Label()
        Me.Button2 = New DevComponents.DotNetBar.ButtonX()
        Me.SAVEHOLD = New DevComponents.DotNetBar.ButtonX()
        Me.Button1 = New DevComponents.DotNetBar.ButtonX()
        Me.Monedas = New DevComponents.DotNetBar.PanelEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox11 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Billetes = New DevComponents.DotNetBar.PanelEx()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Withdrawal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.vGoal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox12 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ClosingsComments = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Monedas.SuspendLayout()
        Me.Billetes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(128, 278)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 25)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Initial Cash"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(128, 337)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 25)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Goal"
        '
        'Pusuario
        '
        Me.Pusuario.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pusuario.AutoSize = True
        Me.Pusuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Pusuario.ForeColor = System.Drawing.Color.White
        Me.Pusuario.Location = New System.Drawing.Point(61, 28)
        Me.Pusuario.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Pusuario.Name = "Pusuario"
        Me.Pusuario.Size = New System.Drawing.Size(61, 25)
        Me.Pusuario.TabIndex = 119
        Me.Pusuario.Text = "User"
        '
        'Pusuario1
        '
        Me.Pusuario1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pusuario1.AutoSize = True
        Me.Pusuario1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Pusuario1.ForeColor = System.Drawing.Color.White
        Me.Pusuario1.Location = New System.Drawing.Point(61, 51)
        Me.Pusuario1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Pusuario1.Name = "Pusuario1"
        Me.Pusuario1.Size = New System.Drawing.Size(61, 25)
        Me.Pusuario1.TabIndex = 121
        Me.Pusuario1.Text = "User"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(128, 406)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 25)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Withdrawal"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.SystemColors.Window
        Me.Label21.Location = New System.Drawing.Point(63, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 25)
        Me.Label21.TabIndex = 145
        Me.Label21.Text = "Opening Details"
        '
        'ClosingsCommentsLAbel
        '
        Me.ClosingsCommentsLAbel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClosingsCommentsLAbel.AutoSize = True
        Me.ClosingsCommentsLAbel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ClosingsCommentsLAbel.ForeColor = System.Drawing.SystemColors.Window
        Me.ClosingsCommentsLAbel.Location = New System.Drawing.Point(51, 154)
        Me.ClosingsCommentsLAbel.Name = "ClosingsCommentsLAbel"
        Me.ClosingsCommentsLAbel.Size = New System.Drawing.Size(223, 25)
        Me.ClosingsCommentsLAbel.TabIndex = 148
        Me.ClosingsCommentsLAbel.Text = "Last Closing Details"
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.Button4)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.VInitialCash)
        Me.PanelEx1.Controls.Add(Me.Button2)
        Me.PanelEx1.Controls.Add(Me.SAVEHOLD)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.Monedas)
        Me.PanelEx1.Controls.Add(Me.Billetes)
        Me.PanelEx1.Controls.Add(Me.Withdrawal)
        Me.PanelEx1.Controls.Add(Me.vGoal)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.TextBox12)
        Me.PanelEx1.Controls.Add(Me.ClosingsComments)
        Me.PanelEx1.Controls.Add(Me.ClosingsCommentsLAbel)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.Pusuario1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.Pusuario)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1366, 768)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ButtonPopupText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 149
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1238, 645)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 238
        Me.PictureBox3.TabStop = False
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.CausesValidation = False
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(602, 227)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(97, 95)
        Me.Button4.TabIndex = 170
        Me.Button4.Text = "Last Clossing Drawer"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(629, 9)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 25)
        Me.Label7.TabIndex = 169
        Me.Label7.Tag = ""
        Me.Label7.Text = "Open Cashier"
        '
        'VInitialCash
        '
        Me.VInitialCash.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.VInitialCash.AutoSize = True
        Me.VInitialCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.VInitialCash.ForeColor = System.Drawing.Color.White
        Me.VInitialCash.Location = New System.Drawing.Point(311, 289)
        Me.VInitialCash.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.VInitialCash.Name = "VInitialCash"
        Me.VInitialCash.Size = New System.Drawing.Size(138, 25)
        Me.VInitialCash.TabIndex = 168
        Me.VInitialCash.Text = "VInitialCash"
        '
        'Button2
        '
        Me.Button2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.Button2.FocusCuesEnabled = False
        Me.Button2.Image = My.Resources.Resources.RefreshIcon
        Me.Button2.Location = New System.Drawing.Point(606, 339)
        Me.Button2.Name = "Button2"
        Me.Button2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Button2.Size = New System.Drawing.Size(80, 80)
        Me.Button2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Button2.TabIndex = 167
        Me.Button2.TextColor = System.Drawing.Color.White
        '
        'SAVEHOLD
        '
        Me.SAVEHOLD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SAVEHOLD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SAVEHOLD.BackColor = System.Drawing.Color.Transparent
        Me.SAVEHOLD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SAVEHOLD.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.SAVEHOLD.FocusCuesEnabled = False
        Me.SAVEHOLD.Image = My.Resources.Resources.SaveHoldonIcon
        Me.SAVEHOLD.Location = New System.Drawing.Point(606, 432)
        Me.SAVEHOLD.Name = "SAVEHOLD"
        Me.SAVEHOLD.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.SAVEHOLD.Size = New System.Drawing.Size(80, 80)
        Me.SAVEHOLD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SAVEHOLD.TabIndex = 166
        Me.SAVEHOLD.TextColor = System.Drawing.Color.White
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.Button1.FocusCuesEnabled = False
        Me.Button1.Image = My.Resources.Resources.CajaAbiertaIcon
        Me.Button1.Location = New System.Drawing.Point(602, 505)
        Me.Button1.Name = "Button1"
        Me.Button1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Button1.Size = New System.Drawing.Size(80, 80)
        Me.Button1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Button1.TabIndex = 165
        Me.Button1.TextColor = System.Drawing.Color.White
        '
        'Monedas
        '
        Me.Monedas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Monedas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Monedas.CanvasColor = System.Drawing.Color.Transparent
        Me.Monedas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Monedas.Controls.Add(Me.Label6)
        Me.Monedas.Controls.Add(Me.TextBox11)
        Me.Monedas.Controls.Add(Me.Label22)
        Me.Monedas.Controls.Add(Me.Label24)
        Me.Monedas.Controls.Add(Me.Label25)
        Me.Monedas.Controls.Add(Me.Label26)
        Me.Monedas.Controls.Add(Me.Label27)
        Me.Monedas.Controls.Add(Me.TextBox10)
        Me.Monedas.Controls.Add(Me.TextBox9)
        Me.Monedas.Controls.Add(Me.TextBox8)
        Me.Monedas.Controls.Add(Me.TextBox7)
        Me.Monedas.Controls.Add(Me.TextBox6)
        Me.Monedas.Controls.Add(Me.Label28)
        Me.Monedas.DisabledBackColor = System.Drawing.Color.Empty
        Me.Monedas.Location = New System.Drawing.Point(943, 221)
        Me.Monedas.Name = "Monedas"
        Me.Monedas.Size = New System.Drawing.Size(211, 392)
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
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(28, 333)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 19)
        Me.Label6.TabIndex = 165
        Me.Label6.Text = "0.01"
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox11.Border.BackColor = System.Drawing.Color.White
        Me.TextBox11.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox11.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox11.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox11.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox11.Border.Class = "TextBoxBorder"
        Me.TextBox11.Border.CornerDiameter = 15
        Me.TextBox11.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox11.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.Location = New System.Drawing.Point(91, 322)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.PreventEnterBeep = True
        Me.TextBox11.Size = New System.Drawing.Size(102, 40)
        Me.TextBox11.TabIndex = 164
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(28, 280)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 19)
        Me.Label22.TabIndex = 163
        Me.Label22.Text = "0.05"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(28, 220)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 19)
        Me.Label24.TabIndex = 162
        Me.Label24.Text = "0.10"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(28, 160)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 19)
        Me.Label25.TabIndex = 161
        Me.Label25.Text = "0.25"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(28, 100)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 19)
        Me.Label26.TabIndex = 160
        Me.Label26.Text = "1"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(28, 40)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(18, 19)
        Me.Label27.TabIndex = 159
        Me.Label27.Text = "2"
        '
        'TextBox10
        '
        Me.TextBox10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox10.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox10.Border.BackColor = System.Drawing.Color.White
        Me.TextBox10.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox10.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox10.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox10.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox10.Border.Class = "TextBoxBorder"
        Me.TextBox10.Border.CornerDiameter = 15
        Me.TextBox10.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox10.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.Location = New System.Drawing.Point(91, 269)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.PreventEnterBeep = True
        Me.TextBox10.Size = New System.Drawing.Size(102, 40)
        Me.TextBox10.TabIndex = 158
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox9.Border.BackColor = System.Drawing.Color.White
        Me.TextBox9.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox9.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox9.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox9.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox9.Border.Class = "TextBoxBorder"
        Me.TextBox9.Border.CornerDiameter = 15
        Me.TextBox9.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox9.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(91, 209)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.PreventEnterBeep = True
        Me.TextBox9.Size = New System.Drawing.Size(102, 40)
        Me.TextBox9.TabIndex = 157
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox8.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox8.Border.BackColor = System.Drawing.Color.White
        Me.TextBox8.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox8.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox8.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox8.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox8.Border.Class = "TextBoxBorder"
        Me.TextBox8.Border.CornerDiameter = 15
        Me.TextBox8.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox8.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(91, 149)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.PreventEnterBeep = True
        Me.TextBox8.Size = New System.Drawing.Size(102, 40)
        Me.TextBox8.TabIndex = 156
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox7.Border.BackColor = System.Drawing.Color.White
        Me.TextBox7.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox7.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox7.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox7.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox7.Border.Class = "TextBoxBorder"
        Me.TextBox7.Border.CornerDiameter = 15
        Me.TextBox7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox7.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(91, 89)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.PreventEnterBeep = True
        Me.TextBox7.Size = New System.Drawing.Size(102, 40)
        Me.TextBox7.TabIndex = 155
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox6.Border.BackColor = System.Drawing.Color.White
        Me.TextBox6.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox6.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox6.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox6.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox6.Border.Class = "TextBoxBorder"
        Me.TextBox6.Border.CornerDiameter = 15
        Me.TextBox6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox6.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.Location = New System.Drawing.Point(91, 29)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.PreventEnterBeep = True
        Me.TextBox6.Size = New System.Drawing.Size(102, 40)
        Me.TextBox6.TabIndex = 154
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'Billetes
        '
        Me.Billetes.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Billetes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Billetes.CanvasColor = System.Drawing.Color.Transparent
        Me.Billetes.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Billetes.Controls.Add(Me.Label20)
        Me.Billetes.Controls.Add(Me.Label19)
        Me.Billetes.Controls.Add(Me.Label18)
        Me.Billetes.Controls.Add(Me.Label13)
        Me.Billetes.Controls.Add(Me.Label5)
        Me.Billetes.Controls.Add(Me.TextBox5)
        Me.Billetes.Controls.Add(Me.TextBox4)
        Me.Billetes.Controls.Add(Me.TextBox3)
        Me.Billetes.Controls.Add(Me.TextBox2)
        Me.Billetes.Controls.Add(Me.TextBox1)
        Me.Billetes.Controls.Add(Me.Label4)
        Me.Billetes.DisabledBackColor = System.Drawing.Color.Empty
        Me.Billetes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Billetes.Location = New System.Drawing.Point(716, 221)
        Me.Billetes.Name = "Billetes"
        Me.Billetes.Size = New System.Drawing.Size(211, 353)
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
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(28, 280)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 19)
        Me.Label20.TabIndex = 163
        Me.Label20.Text = "5"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(28, 220)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 19)
        Me.Label19.TabIndex = 162
        Me.Label19.Text = "10"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(28, 160)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 19)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "20"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(28, 100)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 19)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "50"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(28, 40)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 19)
        Me.Label5.TabIndex = 159
        Me.Label5.Text = "100"
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox5.Border.BackColor = System.Drawing.Color.White
        Me.TextBox5.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox5.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox5.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox5.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox5.Border.Class = "TextBoxBorder"
        Me.TextBox5.Border.CornerDiameter = 15
        Me.TextBox5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox5.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(91, 269)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.PreventEnterBeep = True
        Me.TextBox5.Size = New System.Drawing.Size(102, 40)
        Me.TextBox5.TabIndex = 158
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox4.Border.BackColor = System.Drawing.Color.White
        Me.TextBox4.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox4.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox4.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox4.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox4.Border.Class = "TextBoxBorder"
        Me.TextBox4.Border.CornerDiameter = 15
        Me.TextBox4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox4.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(91, 209)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.PreventEnterBeep = True
        Me.TextBox4.Size = New System.Drawing.Size(102, 40)
        Me.TextBox4.TabIndex = 157
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox3.Border.BackColor = System.Drawing.Color.White
        Me.TextBox3.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox3.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox3.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox3.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox3.Border.Class = "TextBoxBorder"
        Me.TextBox3.Border.CornerDiameter = 15
        Me.TextBox3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox3.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(91, 149)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PreventEnterBeep = True
        Me.TextBox3.Size = New System.Drawing.Size(102, 40)
        Me.TextBox3.TabIndex = 156
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox2.Border.BackColor = System.Drawing.Color.White
        Me.TextBox2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox2.Border.Class = "TextBoxBorder"
        Me.TextBox2.Border.CornerDiameter = 15
        Me.TextBox2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox2.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(91, 89)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PreventEnterBeep = True
        Me.TextBox2.Size = New System.Drawing.Size(102, 40)
        Me.TextBox2.TabIndex = 155
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox1.Border.BackColor = System.Drawing.Color.White
        Me.TextBox1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox1.Border.Class = "TextBoxBorder"
        Me.TextBox1.Border.CornerDiameter = 15
        Me.TextBox1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox1.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(91, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PreventEnterBeep = True
        Me.TextBox1.Size = New System.Drawing.Size(102, 40)
        Me.TextBox1.TabIndex = 154
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'Withdrawal
        '
        Me.Withdrawal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Withdrawal.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Withdrawal.Border.BackColor = System.Drawing.Color.White
        Me.Withdrawal.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Withdrawal.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Withdrawal.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Withdrawal.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Withdrawal.Border.Class = "TextBoxBorder"
        Me.Withdrawal.Border.CornerDiameter = 15
        Me.Withdrawal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Withdrawal.DisabledBackColor = System.Drawing.Color.White
        Me.Withdrawal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Withdrawal.ForeColor = System.Drawing.Color.Black
        Me.Withdrawal.Location = New System.Drawing.Point(302, 400)
        Me.Withdrawal.Name = "Withdrawal"
        Me.Withdrawal.PreventEnterBeep = True
        Me.Withdrawal.Size = New System.Drawing.Size(240, 43)
        Me.Withdrawal.TabIndex = 152
        Me.Withdrawal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vGoal
        '
        Me.vGoal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.vGoal.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.vGoal.Border.BackColor = System.Drawing.Color.White
        Me.vGoal.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.vGoal.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.vGoal.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.vGoal.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.vGoal.Border.Class = "TextBoxBorder"
        Me.vGoal.Border.CornerDiameter = 15
        Me.vGoal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.vGoal.DisabledBackColor = System.Drawing.Color.White
        Me.vGoal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.vGoal.ForeColor = System.Drawing.Color.Black
        Me.vGoal.Location = New System.Drawing.Point(301, 338)
        Me.vGoal.Name = "vGoal"
        Me.vGoal.PreventEnterBeep = True
        Me.vGoal.Size = New System.Drawing.Size(240, 43)
        Me.vGoal.TabIndex = 151
        Me.vGoal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox12.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBox12.Border.BackColor = System.Drawing.Color.White
        Me.TextBox12.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox12.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox12.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox12.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBox12.Border.Class = "TextBoxBorder"
        Me.TextBox12.Border.CornerDiameter = 15
        Me.TextBox12.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBox12.DisabledBackColor = System.Drawing.Color.White
        Me.TextBox12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.Location = New System.Drawing.Point(328, 90)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.PreventEnterBeep = True
        Me.TextBox12.Size = New System.Drawing.Size(808, 40)
        Me.TextBox12.TabIndex = 149
        '
        'ClosingsComments
        '
        Me.ClosingsComments.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClosingsComments.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ClosingsComments.Border.BackColor = System.Drawing.Color.White
        Me.ClosingsComments.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ClosingsComments.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ClosingsComments.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ClosingsComments.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ClosingsComments.Border.Class = "TextBoxBorder"
        Me.ClosingsComments.Border.CornerDiameter = 15
        Me.ClosingsComments.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ClosingsComments.DisabledBackColor = System.Drawing.Color.Silver
        Me.ClosingsComments.Enabled = False
        Me.ClosingsComments.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ClosingsComments.ForeColor = System.Drawing.Color.Black
        Me.ClosingsComments.Location = New System.Drawing.Point(328, 139)
        Me.ClosingsComments.Name = "ClosingsComments"
        Me.ClosingsComments.PreventEnterBeep = True
        Me.ClosingsComments.Size = New System.Drawing.Size(808, 40)
        Me.ClosingsComments.TabIndex = 145
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(536, 657)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(131, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(716, 657)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(131, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'TouchKeyboard1
        '
        '
        '
        '
        Me.TouchKeyboard1.FloatingLocation = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.FloatingSize = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Location = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.Size = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Text = ""
        '
        'DiaOpenCashiers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaOpenCashiers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OpenCashiers"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Monedas.ResumeLayout(False)
        Me.Monedas.PerformLayout()
        Me.Billetes.ResumeLayout(False)
        Me.Billetes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Pusuario As Label
    Friend WithEvents Pusuario1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents ClosingsCommentsLAbel As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents VInitialCash As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Button4 As Button
    Private WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Private WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Private WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Private WithEvents ClosingsComments As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox12 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Withdrawal As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents vGoal As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Billetes As DevComponents.DotNetBar.PanelEx
    Private WithEvents TextBox5 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox4 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox3 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox2 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox1 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Monedas As DevComponents.DotNetBar.PanelEx
    Private WithEvents TextBox10 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox9 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox8 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox7 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox6 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBox11 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Button1 As DevComponents.DotNetBar.ButtonX
    Private WithEvents SAVEHOLD As DevComponents.DotNetBar.ButtonX
    Private WithEvents Button2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox3 As PictureBox

End Class
