<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaImagen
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
        Me.Order = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Path = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Order
        '
        Me.Order.AutoSize = True
        Me.Order.BackColor = System.Drawing.Color.Transparent
        Me.Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Order.ForeColor = System.Drawing.Color.White
        Me.Order.Location = New System.Drawing.Point(501, 24)
        Me.Order.Name = "Order"
        Me.Order.Size = New System.Drawing.Size(83, 25)
        Me.Order.TabIndex = 107
        Me.Order.Text = "Label4"
        Me.Order.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.Logo)
        Me.PanelEx1.Controls.Add(Me.Button2)
        Me.PanelEx1.Controls.Add(Me.Path)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.Order)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(5, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1090, 763)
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
        'Logo
        '
        Me.Logo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Logo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Logo.Location = New System.Drawing.Point(57, 112)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(999, 531)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Logo.TabIndex = 185
        Me.Logo.TabStop = False
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Location = New System.Drawing.Point(973, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(55, 43)
        Me.Button2.TabIndex = 184
        Me.Button2.Text = "Find"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Path
        '
        Me.Path.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Path.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Path.Border.BackColor = System.Drawing.Color.White
        Me.Path.Border.BorderBottom = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.Path.Border.BorderLeft = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.Path.Border.BorderRight = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.Path.Border.BorderTop = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.Path.Border.Class = "TextBoxBorder"
        Me.Path.Border.CornerDiameter = 15
        Me.Path.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Path.DisabledBackColor = System.Drawing.Color.White
        Me.Path.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Path.ForeColor = System.Drawing.Color.Black
        Me.Path.Location = New System.Drawing.Point(142, 56)
        Me.Path.Name = "Path"
        Me.Path.PreventEnterBeep = True
        Me.Path.Size = New System.Drawing.Size(804, 40)
        Me.Path.TabIndex = 182
        Me.Path.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(954, 717)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 27)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "NORRELIX Norrolio"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX1.Image = Global.Norrolio.My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(453, 665)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX2.Image = Global.Norrolio.My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(588, 665)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DiaImagen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1100, 766)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaImagen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Billing"
        Me.TopMost = True
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Order As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Private WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Private WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Private WithEvents Path As DevComponents.DotNetBar.Controls.TextBoxX
End Class
