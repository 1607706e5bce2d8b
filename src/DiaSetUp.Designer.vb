<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaSetUp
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
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.host = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ServiceName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PORT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.password = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.userid = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.Cancel_Button)
        Me.PanelEx1.Controls.Add(Me.OK_Button)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(564, 787)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 151
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = Global.Norrolio.My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(441, 667)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 187
        Me.PictureBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(624, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 19)
        Me.Label1.TabIndex = 165
        Me.Label1.Text = "Setup"
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx3.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.Label2)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.Label20)
        Me.PanelEx3.Controls.Add(Me.Label19)
        Me.PanelEx3.Controls.Add(Me.Label18)
        Me.PanelEx3.Controls.Add(Me.Label21)
        Me.PanelEx3.Controls.Add(Me.Label23)
        Me.PanelEx3.Controls.Add(Me.host)
        Me.PanelEx3.Controls.Add(Me.ServiceName)
        Me.PanelEx3.Controls.Add(Me.PORT)
        Me.PanelEx3.Controls.Add(Me.password)
        Me.PanelEx3.Controls.Add(Me.userid)
        Me.PanelEx3.Controls.Add(Me.Label29)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(56, 30)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(468, 603)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Alpha = CType(0, Byte)
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.BackColor2.Alpha = CType(0, Byte)
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.CornerDiameter = 35
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx3.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 153
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(127, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(258, 19)
        Me.Label2.TabIndex = 166
        Me.Label2.Text = "Connexion à la base de données"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonX1.Image = Global.Norrolio.My.Resources.Resources.Tick_02
        Me.ButtonX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ButtonX1.ImageTextSpacing = 50
        Me.ButtonX1.Location = New System.Drawing.Point(33, 430)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(390, 94)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 164
        Me.ButtonX1.Text = "Exécuter un test"
        Me.ButtonX1.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(29, 309)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(220, 19)
        Me.Label20.TabIndex = 163
        Me.Label20.Text = "Hôte de la base de données"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(29, 249)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(142, 19)
        Me.Label19.TabIndex = 162
        Me.Label19.Text = "Base de données"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(29, 189)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(127, 19)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "Port du serveur"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(29, 129)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 19)
        Me.Label21.TabIndex = 160
        Me.Label21.Text = "Mot de passe"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(29, 69)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 19)
        Me.Label23.TabIndex = 159
        Me.Label23.Text = "ID utilisateur"
        '
        'host
        '
        Me.host.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.host.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.host.Border.BackColor = System.Drawing.Color.White
        Me.host.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.host.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.host.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.host.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.host.Border.Class = "TextBoxBorder"
        Me.host.Border.CornerDiameter = 15
        Me.host.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.host.DisabledBackColor = System.Drawing.Color.White
        Me.host.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.host.ForeColor = System.Drawing.Color.Black
        Me.host.Location = New System.Drawing.Point(263, 307)
        Me.host.Name = "host"
        Me.host.PreventEnterBeep = True
        Me.host.Size = New System.Drawing.Size(187, 40)
        Me.host.TabIndex = 158
        Me.host.Text = "127.0.0.1"
        Me.host.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ServiceName
        '
        Me.ServiceName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServiceName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ServiceName.Border.BackColor = System.Drawing.Color.White
        Me.ServiceName.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ServiceName.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ServiceName.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ServiceName.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ServiceName.Border.Class = "TextBoxBorder"
        Me.ServiceName.Border.CornerDiameter = 15
        Me.ServiceName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ServiceName.DisabledBackColor = System.Drawing.Color.White
        Me.ServiceName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ServiceName.ForeColor = System.Drawing.Color.Black
        Me.ServiceName.Location = New System.Drawing.Point(263, 247)
        Me.ServiceName.Name = "ServiceName"
        Me.ServiceName.PreventEnterBeep = True
        Me.ServiceName.Size = New System.Drawing.Size(187, 40)
        Me.ServiceName.TabIndex = 157
        Me.ServiceName.Text = "norrelix"
        Me.ServiceName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PORT
        '
        Me.PORT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PORT.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.PORT.Border.BackColor = System.Drawing.Color.White
        Me.PORT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PORT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PORT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PORT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PORT.Border.Class = "TextBoxBorder"
        Me.PORT.Border.CornerDiameter = 15
        Me.PORT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PORT.DisabledBackColor = System.Drawing.Color.White
        Me.PORT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PORT.ForeColor = System.Drawing.Color.Black
        Me.PORT.Location = New System.Drawing.Point(263, 187)
        Me.PORT.Name = "PORT"
        Me.PORT.PreventEnterBeep = True
        Me.PORT.Size = New System.Drawing.Size(187, 40)
        Me.PORT.TabIndex = 156
        Me.PORT.Text = "3306"
        Me.PORT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'password
        '
        Me.password.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.password.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.password.Border.BackColor = System.Drawing.Color.White
        Me.password.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.password.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.password.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.password.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.password.Border.Class = "TextBoxBorder"
        Me.password.Border.CornerDiameter = 15
        Me.password.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.password.DisabledBackColor = System.Drawing.Color.White
        Me.password.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.password.ForeColor = System.Drawing.Color.Black
        Me.password.Location = New System.Drawing.Point(263, 127)
        Me.password.Name = "password"
        Me.password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.password.PreventEnterBeep = True
        Me.password.Size = New System.Drawing.Size(187, 40)
        Me.password.TabIndex = 155
        Me.password.Text = "PASSWORD_PLACEHOLDER"
        Me.password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'userid
        '
        Me.userid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.userid.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.userid.Border.BackColor = System.Drawing.Color.White
        Me.userid.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.userid.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.userid.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.userid.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.userid.Border.Class = "TextBoxBorder"
        Me.userid.Border.CornerDiameter = 15
        Me.userid.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.userid.DisabledBackColor = System.Drawing.Color.White
        Me.userid.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.userid.ForeColor = System.Drawing.Color.Black
        Me.userid.Location = New System.Drawing.Point(263, 67)
        Me.userid.Name = "userid"
        Me.userid.PreventEnterBeep = True
        Me.userid.Size = New System.Drawing.Size(187, 40)
        Me.userid.TabIndex = 154
        Me.userid.Text = "db_user"
        Me.userid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(474, 401)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(120, 27)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "NORRELIX Norrolio"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Cancel_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.Cancel_Button.FocusCuesEnabled = False
        Me.Cancel_Button.Image = Global.Norrolio.My.Resources.Resources.Delete_01
        Me.Cancel_Button.Location = New System.Drawing.Point(113, 707)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Cancel_Button.Size = New System.Drawing.Size(139, 69)
        Me.Cancel_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Cancel_Button.TabIndex = 0
        Me.Cancel_Button.TextColor = System.Drawing.Color.White
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.OK_Button.FocusCuesEnabled = False
        Me.OK_Button.Image = Global.Norrolio.My.Resources.Resources.Tick_02
        Me.OK_Button.Location = New System.Drawing.Point(300, 704)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.OK_Button.Size = New System.Drawing.Size(121, 72)
        Me.OK_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.OK_Button.TabIndex = 53
        Me.OK_Button.TextColor = System.Drawing.Color.White
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "PNG Files|*.png|JPEG Files| *.JPG|GIF Files|*.GIF|WIndows Bitmaps|*.BMP"
        '
        'DiaSetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(564, 787)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaSetUp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Up"
        Me.TopMost = True
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents host As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ServiceName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PORT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents password As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents userid As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
