<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaOrderDetails
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ldeliverytime = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ldispatchmethod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LdeliveryDAte = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.laddress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lphone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lcontact = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Email = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LOrderno = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 80000
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlackMist
        Me.PanelEx1.Controls.Add(Me.LOrderno)
        Me.PanelEx1.Controls.Add(Me.ldeliverytime)
        Me.PanelEx1.Controls.Add(Me.ldispatchmethod)
        Me.PanelEx1.Controls.Add(Me.LdeliveryDAte)
        Me.PanelEx1.Controls.Add(Me.TextBoxX2)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.ButtonX5)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.laddress)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.lphone)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Lcontact)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1896, 1176)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 112
        '
        'ldeliverytime
        '
        Me.ldeliverytime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ldeliverytime.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.ldeliverytime.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ldeliverytime.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ldeliverytime.Border.BackColor = System.Drawing.Color.White
        Me.ldeliverytime.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldeliverytime.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldeliverytime.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldeliverytime.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldeliverytime.Border.Class = "TextBoxBorder"
        Me.ldeliverytime.Border.CornerDiameter = 15
        Me.ldeliverytime.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ldeliverytime.DisabledBackColor = System.Drawing.Color.White
        Me.ldeliverytime.Enabled = False
        Me.ldeliverytime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ldeliverytime.ForeColor = System.Drawing.Color.Black
        Me.ldeliverytime.Location = New System.Drawing.Point(1029, 36)
        Me.ldeliverytime.Name = "ldeliverytime"
        Me.ldeliverytime.PreventEnterBeep = True
        Me.ldeliverytime.Size = New System.Drawing.Size(167, 40)
        Me.ldeliverytime.TabIndex = 235
        Me.ldeliverytime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ldispatchmethod
        '
        Me.ldispatchmethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ldispatchmethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.ldispatchmethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ldispatchmethod.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ldispatchmethod.Border.BackColor = System.Drawing.Color.White
        Me.ldispatchmethod.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldispatchmethod.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldispatchmethod.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldispatchmethod.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ldispatchmethod.Border.Class = "TextBoxBorder"
        Me.ldispatchmethod.Border.CornerDiameter = 15
        Me.ldispatchmethod.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ldispatchmethod.DisabledBackColor = System.Drawing.Color.White
        Me.ldispatchmethod.Enabled = False
        Me.ldispatchmethod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ldispatchmethod.ForeColor = System.Drawing.Color.Black
        Me.ldispatchmethod.Location = New System.Drawing.Point(480, 36)
        Me.ldispatchmethod.Name = "ldispatchmethod"
        Me.ldispatchmethod.PreventEnterBeep = True
        Me.ldispatchmethod.Size = New System.Drawing.Size(355, 40)
        Me.ldispatchmethod.TabIndex = 234
        Me.ldispatchmethod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LdeliveryDAte
        '
        Me.LdeliveryDAte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LdeliveryDAte.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.LdeliveryDAte.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.LdeliveryDAte.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LdeliveryDAte.Border.BackColor = System.Drawing.Color.White
        Me.LdeliveryDAte.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LdeliveryDAte.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LdeliveryDAte.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LdeliveryDAte.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LdeliveryDAte.Border.Class = "TextBoxBorder"
        Me.LdeliveryDAte.Border.CornerDiameter = 15
        Me.LdeliveryDAte.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LdeliveryDAte.DisabledBackColor = System.Drawing.Color.White
        Me.LdeliveryDAte.Enabled = False
        Me.LdeliveryDAte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LdeliveryDAte.ForeColor = System.Drawing.Color.Black
        Me.LdeliveryDAte.Location = New System.Drawing.Point(841, 36)
        Me.LdeliveryDAte.Name = "LdeliveryDAte"
        Me.LdeliveryDAte.PreventEnterBeep = True
        Me.LdeliveryDAte.Size = New System.Drawing.Size(182, 40)
        Me.LdeliveryDAte.TabIndex = 233
        Me.LdeliveryDAte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.TextBoxX2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextBoxX2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX2.Border.BackColor = System.Drawing.Color.White
        Me.TextBoxX2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Border.CornerDiameter = 15
        Me.TextBoxX2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBoxX2.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxX2.Enabled = False
        Me.TextBoxX2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxX2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX2.Location = New System.Drawing.Point(841, 86)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.PreventEnterBeep = True
        Me.TextBoxX2.Size = New System.Drawing.Size(355, 40)
        Me.TextBoxX2.TabIndex = 232
        Me.TextBoxX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.Email)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(4, 176)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1875, 980)
        Me.TabControl1.TabIndex = 229
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 33)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1867, 943)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Produits"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(0, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1867, 937)
        Me.Panel2.TabIndex = 177
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.RichTextBox1)
        Me.TabPage2.Controls.Add(Me.ButtonX6)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 33)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1867, 943)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Imprimante"
        Me.TabPage2.UseWaitCursor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(594, 958)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.UseWaitCursor = True
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleDescription = "v"
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.FocusCuesEnabled = False
        Me.ButtonX6.Image = My.Resources.Resources.PrinterIcon
        Me.ButtonX6.Location = New System.Drawing.Point(603, 849)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX6.Size = New System.Drawing.Size(98, 88)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlackMist
        Me.ButtonX6.TabIndex = 228
        Me.ButtonX6.TextColor = System.Drawing.Color.White
        Me.ButtonX6.UseWaitCursor = True
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Image = My.Resources.Resources.ackno
        Me.ButtonX5.Location = New System.Drawing.Point(1795, 21)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX5.Size = New System.Drawing.Size(84, 73)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlackMist
        Me.ButtonX5.TabIndex = 227
        Me.ButtonX5.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Image = My.Resources.Resources.Delete_01
        Me.ButtonX2.Location = New System.Drawing.Point(15, 14)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlackMist
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'laddress
        '
        Me.laddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.laddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.laddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.laddress.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.laddress.Border.BackColor = System.Drawing.Color.White
        Me.laddress.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.laddress.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.laddress.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.laddress.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.laddress.Border.Class = "TextBoxBorder"
        Me.laddress.Border.CornerDiameter = 15
        Me.laddress.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.laddress.DisabledBackColor = System.Drawing.Color.White
        Me.laddress.Enabled = False
        Me.laddress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.laddress.ForeColor = System.Drawing.Color.Black
        Me.laddress.Location = New System.Drawing.Point(119, 130)
        Me.laddress.Name = "laddress"
        Me.laddress.PreventEnterBeep = True
        Me.laddress.Size = New System.Drawing.Size(1078, 40)
        Me.laddress.TabIndex = 176
        Me.laddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1255, 117)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 19)
        Me.Label4.TabIndex = 175
        Me.Label4.Text = "Phone"
        '
        'lphone
        '
        Me.lphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lphone.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.lphone.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.lphone.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lphone.Border.BackColor = System.Drawing.Color.White
        Me.lphone.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lphone.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lphone.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lphone.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lphone.Border.Class = "TextBoxBorder"
        Me.lphone.Border.CornerDiameter = 15
        Me.lphone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lphone.DisabledBackColor = System.Drawing.Color.White
        Me.lphone.Enabled = False
        Me.lphone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lphone.ForeColor = System.Drawing.Color.Black
        Me.lphone.Location = New System.Drawing.Point(480, 86)
        Me.lphone.Name = "lphone"
        Me.lphone.PreventEnterBeep = True
        Me.lphone.Size = New System.Drawing.Size(355, 40)
        Me.lphone.TabIndex = 174
        Me.lphone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(1255, 86)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 19)
        Me.Label7.TabIndex = 172
        Me.Label7.Text = "Contact"
        '
        'Lcontact
        '
        Me.Lcontact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lcontact.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.Lcontact.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.Lcontact.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Lcontact.Border.BackColor = System.Drawing.Color.White
        Me.Lcontact.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Lcontact.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Lcontact.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Lcontact.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Lcontact.Border.Class = "TextBoxBorder"
        Me.Lcontact.Border.CornerDiameter = 15
        Me.Lcontact.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Lcontact.DisabledBackColor = System.Drawing.Color.White
        Me.Lcontact.Enabled = False
        Me.Lcontact.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lcontact.ForeColor = System.Drawing.Color.Black
        Me.Lcontact.Location = New System.Drawing.Point(119, 86)
        Me.Lcontact.Name = "Lcontact"
        Me.Lcontact.PreventEnterBeep = True
        Me.Lcontact.Size = New System.Drawing.Size(355, 40)
        Me.Lcontact.TabIndex = 173
        Me.Lcontact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(7, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1854, 928)
        Me.Panel1.TabIndex = 54
        Me.Panel1.Visible = False
        '
        'Email
        '
        Me.Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Email.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Email.Location = New System.Drawing.Point(4, 33)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(1867, 943)
        Me.Email.TabIndex = 2
        Me.Email.Text = "Email"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(697, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1168, 937)
        Me.Panel3.TabIndex = 229
        '
        'LOrderno
        '
        Me.LOrderno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LOrderno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.LOrderno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.LOrderno.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LOrderno.Border.BackColor = System.Drawing.Color.White
        Me.LOrderno.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LOrderno.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LOrderno.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LOrderno.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LOrderno.Border.Class = "TextBoxBorder"
        Me.LOrderno.Border.CornerDiameter = 15
        Me.LOrderno.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LOrderno.DisabledBackColor = System.Drawing.Color.White
        Me.LOrderno.Enabled = False
        Me.LOrderno.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LOrderno.ForeColor = System.Drawing.Color.Black
        Me.LOrderno.Location = New System.Drawing.Point(119, 36)
        Me.LOrderno.Name = "LOrderno"
        Me.LOrderno.PreventEnterBeep = True
        Me.LOrderno.Size = New System.Drawing.Size(355, 40)
        Me.LOrderno.TabIndex = 236
        Me.LOrderno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DiaOrderDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1920, 1200)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaOrderDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Billing"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents Timer1 As Windows.Forms.Timer
    Private WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Private WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents lphone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As Label
    Friend WithEvents Lcontact As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents laddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RichTextBox1 As RichTextBox
    Private WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents LdeliveryDAte As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ldispatchmethod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ldeliverytime As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Email As TabPage
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LOrderno As DevComponents.DotNetBar.Controls.TextBoxX
End Class
