<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaCreatePersonas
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FamilyName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PHONE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.Cancel_Button)
        Me.PanelEx1.Controls.Add(Me.OK_Button)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(10, 10)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1342, 743)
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
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1219, 620)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 188
        Me.PictureBox3.TabStop = False
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.FamilyName)
        Me.PanelEx2.Controls.Add(Me.PHONE)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.LName)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(3, 24)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1336, 590)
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
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(616, 11)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 19)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "Create Contacts"
        '
        'FamilyName
        '
        Me.FamilyName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FamilyName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.FamilyName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.FamilyName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.FamilyName.Border.BackColor = System.Drawing.Color.White
        Me.FamilyName.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FamilyName.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FamilyName.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FamilyName.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FamilyName.Border.Class = "TextBoxBorder"
        Me.FamilyName.Border.CornerDiameter = 15
        Me.FamilyName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.FamilyName.DisabledBackColor = System.Drawing.Color.White
        Me.FamilyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FamilyName.ForeColor = System.Drawing.Color.Black
        Me.FamilyName.Location = New System.Drawing.Point(518, 202)
        Me.FamilyName.Name = "FamilyName"
        Me.FamilyName.PreventEnterBeep = True
        Me.FamilyName.Size = New System.Drawing.Size(339, 40)
        Me.FamilyName.TabIndex = 166
        Me.FamilyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PHONE
        '
        Me.PHONE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PHONE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.PHONE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.PHONE.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.PHONE.Border.BackColor = System.Drawing.Color.White
        Me.PHONE.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PHONE.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PHONE.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PHONE.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.PHONE.Border.Class = "TextBoxBorder"
        Me.PHONE.Border.CornerDiameter = 15
        Me.PHONE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PHONE.DisabledBackColor = System.Drawing.Color.White
        Me.PHONE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PHONE.ForeColor = System.Drawing.Color.Black
        Me.PHONE.Location = New System.Drawing.Point(518, 291)
        Me.PHONE.Name = "PHONE"
        Me.PHONE.PreventEnterBeep = True
        Me.PHONE.Size = New System.Drawing.Size(339, 40)
        Me.PHONE.TabIndex = 166
        Me.PHONE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(408, 213)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 19)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Family Name"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(409, 131)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 19)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "Name"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(408, 302)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 19)
        Me.Label2.TabIndex = 167
        Me.Label2.Text = "Phone"
        '
        'LName
        '
        Me.LName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.LName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.LName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LName.Border.BackColor = System.Drawing.Color.White
        Me.LName.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LName.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LName.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LName.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LName.Border.Class = "TextBoxBorder"
        Me.LName.Border.CornerDiameter = 15
        Me.LName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LName.DisabledBackColor = System.Drawing.Color.White
        Me.LName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LName.ForeColor = System.Drawing.Color.Black
        Me.LName.Location = New System.Drawing.Point(518, 118)
        Me.LName.Name = "LName"
        Me.LName.PreventEnterBeep = True
        Me.LName.Size = New System.Drawing.Size(339, 40)
        Me.LName.TabIndex = 168
        Me.LName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Cancel_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Cancel_Button.FocusCuesEnabled = False
        Me.Cancel_Button.Image = My.Resources.Resources.Delete_01
        Me.Cancel_Button.Location = New System.Drawing.Point(521, 639)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Cancel_Button.Size = New System.Drawing.Size(121, 94)
        Me.Cancel_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Cancel_Button.TabIndex = 0
        Me.Cancel_Button.TextColor = System.Drawing.Color.White
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OK_Button.FocusCuesEnabled = False
        Me.OK_Button.Image = My.Resources.Resources.Tick_02
        Me.OK_Button.Location = New System.Drawing.Point(708, 636)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.OK_Button.Size = New System.Drawing.Size(121, 94)
        Me.OK_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.OK_Button.TabIndex = 53
        Me.OK_Button.TextColor = System.Drawing.Color.White
        '
        'TouchKeyboard1
        '
        Me.TouchKeyboard1.FloatingLocation = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.FloatingSize = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Location = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.Size = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Text = ""
        '
        'DiaCreatePersonas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaCreatePersonas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Up"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PHONE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As Label
    Friend WithEvents LName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents FamilyName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox3 As PictureBox
End Class
