<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaCalcDrawer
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
        Me.TotalLAbel = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Diff = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Button2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TotalLAbel
        '
        Me.TotalLAbel.AutoSize = True
        Me.TotalLAbel.BackColor = System.Drawing.Color.Transparent
        Me.TotalLAbel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLAbel.ForeColor = System.Drawing.Color.White
        Me.TotalLAbel.Location = New System.Drawing.Point(196, 27)
        Me.TotalLAbel.Name = "TotalLAbel"
        Me.TotalLAbel.Size = New System.Drawing.Size(46, 19)
        Me.TotalLAbel.TabIndex = 22
        Me.TotalLAbel.Text = "Total"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(44, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 19)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Total Drawer"
        '
        'Diff
        '
        Me.Diff.AutoSize = True
        Me.Diff.BackColor = System.Drawing.Color.Transparent
        Me.Diff.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Diff.ForeColor = System.Drawing.Color.White
        Me.Diff.Location = New System.Drawing.Point(571, 26)
        Me.Diff.Name = "Diff"
        Me.Diff.Size = New System.Drawing.Size(46, 19)
        Me.Diff.TabIndex = 135
        Me.Diff.Text = "Total"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(514, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 19)
        Me.Label17.TabIndex = 136
        Me.Label17.Text = "Diff"
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.Button2)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.Diff)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.Label34)
        Me.PanelEx1.Controls.Add(Me.TotalLAbel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(5, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(695, 615)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.WindowText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 150
        '
        'Button2
        '
        Me.Button2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Button2.FocusCuesEnabled = False
        Me.Button2.Image = My.Resources.Resources.RefreshIcon
        Me.Button2.Location = New System.Drawing.Point(528, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Button2.Size = New System.Drawing.Size(108, 98)
        Me.Button2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Button2.TabIndex = 167
        Me.Button2.TextColor = System.Drawing.Color.White
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.SaveHoldonIcon
        Me.ButtonX1.Location = New System.Drawing.Point(528, 371)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(108, 98)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 166
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = My.Resources.Resources.CajaAbiertaIcon
        Me.ButtonX2.Location = New System.Drawing.Point(528, 77)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(108, 98)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 165
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.TextBox11)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Controls.Add(Me.Label24)
        Me.PanelEx2.Controls.Add(Me.Label25)
        Me.PanelEx2.Controls.Add(Me.Label26)
        Me.PanelEx2.Controls.Add(Me.Label27)
        Me.PanelEx2.Controls.Add(Me.TextBox10)
        Me.PanelEx2.Controls.Add(Me.TextBox9)
        Me.PanelEx2.Controls.Add(Me.TextBox8)
        Me.PanelEx2.Controls.Add(Me.TextBox7)
        Me.PanelEx2.Controls.Add(Me.TextBox6)
        Me.PanelEx2.Controls.Add(Me.Label28)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(275, 91)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(211, 392)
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
        Me.PanelEx2.TabIndex = 164
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(28, 335)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 19)
        Me.Label16.TabIndex = 165
        Me.Label16.Text = "0.01"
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
        Me.TextBox11.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.Location = New System.Drawing.Point(91, 325)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.PreventEnterBeep = True
        Me.TextBox11.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox10.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.Location = New System.Drawing.Point(91, 269)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.PreventEnterBeep = True
        Me.TextBox10.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox9.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(91, 209)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.PreventEnterBeep = True
        Me.TextBox9.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox8.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(91, 149)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.PreventEnterBeep = True
        Me.TextBox8.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox7.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(91, 89)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.PreventEnterBeep = True
        Me.TextBox7.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox6.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.Location = New System.Drawing.Point(91, 29)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.PreventEnterBeep = True
        Me.TextBox6.Size = New System.Drawing.Size(102, 47)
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
        'PanelEx3
        '
        Me.PanelEx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx3.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.Label20)
        Me.PanelEx3.Controls.Add(Me.Label19)
        Me.PanelEx3.Controls.Add(Me.Label18)
        Me.PanelEx3.Controls.Add(Me.Label21)
        Me.PanelEx3.Controls.Add(Me.Label23)
        Me.PanelEx3.Controls.Add(Me.TextBox5)
        Me.PanelEx3.Controls.Add(Me.TextBox4)
        Me.PanelEx3.Controls.Add(Me.TextBox3)
        Me.PanelEx3.Controls.Add(Me.TextBox2)
        Me.PanelEx3.Controls.Add(Me.TextBox1)
        Me.PanelEx3.Controls.Add(Me.Label29)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(49, 91)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(211, 353)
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
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(28, 100)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 19)
        Me.Label21.TabIndex = 160
        Me.Label21.Text = "50"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(28, 40)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 19)
        Me.Label23.TabIndex = 159
        Me.Label23.Text = "100"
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
        Me.TextBox5.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(91, 269)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.PreventEnterBeep = True
        Me.TextBox5.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox4.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(91, 209)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.PreventEnterBeep = True
        Me.TextBox4.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox3.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(91, 149)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PreventEnterBeep = True
        Me.TextBox3.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox2.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(91, 89)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PreventEnterBeep = True
        Me.TextBox2.Size = New System.Drawing.Size(102, 47)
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
        Me.TextBox1.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(91, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PreventEnterBeep = True
        Me.TextBox1.Size = New System.Drawing.Size(102, 47)
        Me.TextBox1.TabIndex = 154
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Image = My.Resources.Resources.Delete_01
        Me.ButtonX3.Location = New System.Drawing.Point(178, 508)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(139, 91)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX3.TabIndex = 0
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Image = My.Resources.Resources.Tick_02
        Me.ButtonX4.Location = New System.Drawing.Point(365, 505)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(121, 94)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX4.TabIndex = 53
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(555, 572)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 27)
        Me.Label34.TabIndex = 50
        Me.Label34.Text = "NORRELIX Norrolio"
        '
        'DiaCalcDrawer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(705, 618)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaCalcDrawer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calc Drawer"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TotalLAbel As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Diff As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBox11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents TextBox10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label28 As Label
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label29 As Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label34 As Label
End Class
