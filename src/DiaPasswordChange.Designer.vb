<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPasswordChange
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
        components = New System.ComponentModel.Container()
        Button2 = New System.Windows.Forms.Button()
        Button1 = New System.Windows.Forms.Button()
        PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        PictureBox3 = New PictureBox()
        Label1 = New Label()
        TextBox3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Label2 = New Label()
        ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Label8 = New Label()
        TextBox2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Label9 = New Label()
        ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Timer1 = New Timer(components)
        TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        PanelEx1.SuspendLayout()
        CType(PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Button2
        ' 
        Button2.Location = New System.Drawing.Point(472, 187)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(48, 40)
        Button2.TabIndex = 56
        Button2.Text = "View"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Location = New System.Drawing.Point(472, 113)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(48, 40)
        Button1.TabIndex = 55
        Button1.Text = "View"
        Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Button1.UseVisualStyleBackColor = True
        ' 
        ' PanelEx1
        ' 
        PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        PanelEx1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        PanelEx1.CanvasColor = Color.Black
        PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016Black
        PanelEx1.Controls.Add(PictureBox3)
        PanelEx1.Controls.Add(Label1)
        PanelEx1.Controls.Add(Button2)
        PanelEx1.Controls.Add(TextBox3)
        PanelEx1.Controls.Add(Button1)
        PanelEx1.Controls.Add(Label2)
        PanelEx1.Controls.Add(ButtonX5)
        PanelEx1.Controls.Add(ButtonX4)
        PanelEx1.Controls.Add(ButtonX3)
        PanelEx1.Controls.Add(Label8)
        PanelEx1.Controls.Add(TextBox2)
        PanelEx1.Controls.Add(Label9)
        PanelEx1.Controls.Add(ButtonX1)
        PanelEx1.Controls.Add(ButtonX2)
        PanelEx1.DisabledBackColor = Color.Empty
        PanelEx1.Location = New System.Drawing.Point(10, 10)
        PanelEx1.Name = "PanelEx1"
        PanelEx1.Size = New System.Drawing.Size(670, 350)
        PanelEx1.Style.Alignment = StringAlignment.Center
        PanelEx1.Style.BackColor1.Color = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        PanelEx1.Style.BackColor2.Color = Color.Black
        PanelEx1.Style.BorderColor.Color = Color.Firebrick
        PanelEx1.Style.CornerDiameter = 35
        PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelEx1.Style.GradientAngle = 90
        PanelEx1.TabIndex = 140
        ' 
        ' PictureBox3
        ' 
        PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        PictureBox3.Location = New System.Drawing.Point(550, 231)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(120, 120)
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 187
        PictureBox3.TabStop = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold)
        Label1.ForeColor = Color.White
        Label1.Location = New System.Drawing.Point(250, 71)
        Label1.Margin = New Padding(2, 0, 2, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(118, 25)
        Label1.TabIndex = 157
        Label1.Tag = ""
        Label1.Text = "Username"
        ' 
        ' TextBox3
        ' 
        TextBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox3.BackColor = Color.White
        TextBox3.Border.BackColor = Color.White
        TextBox3.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox3.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox3.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox3.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox3.Border.Class = "TextBoxBorder"
        TextBox3.Border.CornerDiameter = 15
        TextBox3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        TextBox3.DisabledBackColor = Color.White
        TextBox3.Font = New System.Drawing.Font("Lucida Console", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBox3.ForeColor = Color.Black
        TextBox3.Location = New System.Drawing.Point(254, 187)
        TextBox3.Multiline = True
        TextBox3.Name = "TextBox3"
        TextBox3.PasswordChar = "*"c
        TextBox3.PreventEnterBeep = True
        TextBox3.Size = New System.Drawing.Size(200, 40)
        TextBox3.TabIndex = 156
        TextBox3.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold)
        Label2.ForeColor = Color.White
        Label2.Location = New System.Drawing.Point(292, 16)
        Label2.Margin = New Padding(2, 0, 2, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(122, 25)
        Label2.TabIndex = 2
        Label2.Tag = ""
        Label2.Text = "Change ID"
        ' 
        ' ButtonX5
        ' 
        ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        ButtonX5.BackColor = Color.Transparent
        ButtonX5.BackgroundImageLayout = ImageLayout.Zoom
        ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        ButtonX5.Image = My.Resources.Resources.DeleteIcon
        ButtonX5.Location = New System.Drawing.Point(893, -214)
        ButtonX5.Name = "ButtonX5"
        ButtonX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        ButtonX5.Size = New System.Drawing.Size(80, 80)
        ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016Black
        ButtonX5.TabIndex = 155
        ButtonX5.TextColor = Color.White
        ' 
        ' ButtonX4
        ' 
        ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        ButtonX4.BackColor = Color.Transparent
        ButtonX4.BackgroundImageLayout = ImageLayout.Zoom
        ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        ButtonX4.Image = My.Resources.Resources.PrinterIcon
        ButtonX4.Location = New System.Drawing.Point(893, -86)
        ButtonX4.Name = "ButtonX4"
        ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        ButtonX4.Size = New System.Drawing.Size(80, 80)
        ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016Black
        ButtonX4.TabIndex = 154
        ButtonX4.TextColor = Color.White
        ' 
        ' ButtonX3
        ' 
        ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        ButtonX3.BackColor = Color.Transparent
        ButtonX3.BackgroundImageLayout = ImageLayout.Zoom
        ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        ButtonX3.Image = My.Resources.Resources.split
        ButtonX3.Location = New System.Drawing.Point(893, -340)
        ButtonX3.Name = "ButtonX3"
        ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        ButtonX3.Size = New System.Drawing.Size(80, 80)
        ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016Black
        ButtonX3.TabIndex = 153
        ButtonX3.TextColor = Color.White
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold)
        Label8.ForeColor = Color.White
        Label8.Location = New System.Drawing.Point(106, 192)
        Label8.Margin = New Padding(2, 0, 2, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(204, 25)
        Label8.TabIndex = 4
        Label8.Text = "Reenter Password"
        ' 
        ' TextBox2
        ' 
        TextBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox2.BackColor = Color.White
        TextBox2.Border.BackColor = Color.White
        TextBox2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        TextBox2.Border.Class = "TextBoxBorder"
        TextBox2.Border.CornerDiameter = 15
        TextBox2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        TextBox2.DisabledBackColor = Color.White
        TextBox2.Font = New System.Drawing.Font("Lucida Console", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TextBox2.ForeColor = Color.Black
        TextBox2.Location = New System.Drawing.Point(254, 112)
        TextBox2.Multiline = True
        TextBox2.Name = "TextBox2"
        TextBox2.PasswordChar = "*"c
        TextBox2.PreventEnterBeep = True
        TextBox2.Size = New System.Drawing.Size(200, 40)
        TextBox2.TabIndex = 152
        TextBox2.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold)
        Label9.ForeColor = Color.White
        Label9.Location = New System.Drawing.Point(106, 121)
        Label9.Margin = New Padding(2, 0, 2, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(166, 25)
        Label9.TabIndex = 3
        Label9.Text = "New Password"
        ' 
        ' ButtonX1
        ' 
        ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        ButtonX1.BackColor = Color.Transparent
        ButtonX1.BackgroundImageLayout = ImageLayout.Center
        ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        ButtonX1.Image = My.Resources.Resources.Delete_01
        ButtonX1.Location = New System.Drawing.Point(221, 253)
        ButtonX1.Name = "ButtonX1"
        ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        ButtonX1.Size = New System.Drawing.Size(80, 80)
        ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016Black
        ButtonX1.TabIndex = 121
        ButtonX1.TextColor = Color.White
        ' 
        ' ButtonX2
        ' 
        ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        ButtonX2.BackColor = Color.Transparent
        ButtonX2.BackgroundImageLayout = ImageLayout.Zoom
        ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        ButtonX2.Image = My.Resources.Resources.Tick_02
        ButtonX2.Location = New System.Drawing.Point(352, 253)
        ButtonX2.Name = "ButtonX2"
        ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        ButtonX2.Size = New System.Drawing.Size(80, 80)
        ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016Black
        ButtonX2.TabIndex = 123
        ButtonX2.TextColor = Color.White
        ' 
        ' TouchKeyboard1
        ' 
        TouchKeyboard1.FloatingLocation = New System.Drawing.Point(0, 0)
        TouchKeyboard1.FloatingSize = New System.Drawing.Size(740, 250)
        TouchKeyboard1.Location = New System.Drawing.Point(0, 0)
        TouchKeyboard1.Size = New System.Drawing.Size(740, 250)
        TouchKeyboard1.Text = ""
        ' 
        ' DiaPasswordChange
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        BackColor = Color.Black
        ClientSize = New System.Drawing.Size(690, 370)
        Controls.Add(PanelEx1)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        MaximizeBox = False
        MinimizeBox = False
        Name = "DiaPasswordChange"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Password Expired"
        PanelEx1.ResumeLayout(False)
        PanelEx1.PerformLayout()
        CType(PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBox3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
