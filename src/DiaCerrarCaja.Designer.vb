<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaCerrarCaja
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.QtyTran = New System.Windows.Forms.Label()
        Me.text5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.TextBoxComent = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.CASHDIFF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TotalCredit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TOtalbacth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TotalTips = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TotalINTERAC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(129, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Total Interac"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(129, 107)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Total Tips"
        '
        'QtyTran
        '
        Me.QtyTran.AutoSize = True
        Me.QtyTran.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.QtyTran.ForeColor = System.Drawing.Color.White
        Me.QtyTran.Location = New System.Drawing.Point(218, 385)
        Me.QtyTran.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.QtyTran.Name = "QtyTran"
        Me.QtyTran.Size = New System.Drawing.Size(46, 19)
        Me.QtyTran.TabIndex = 5
        Me.QtyTran.Text = "Total"
        '
        'text5
        '
        Me.text5.AutoSize = True
        Me.text5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.text5.ForeColor = System.Drawing.Color.White
        Me.text5.Location = New System.Drawing.Point(129, 327)
        Me.text5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.text5.Name = "text5"
        Me.text5.Size = New System.Drawing.Size(135, 19)
        Me.text5.TabIndex = 10
        Me.text5.Text = "Cash Differential"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(129, 182)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Total Batch"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(129, 257)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Total Credit"
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.TextBoxComent)
        Me.PanelEx1.Controls.Add(Me.ButtonX7)
        Me.PanelEx1.Controls.Add(Me.CASHDIFF)
        Me.PanelEx1.Controls.Add(Me.text5)
        Me.PanelEx1.Controls.Add(Me.TotalCredit)
        Me.PanelEx1.Controls.Add(Me.TOtalbacth)
        Me.PanelEx1.Controls.Add(Me.TotalTips)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.QtyTran)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.TotalINTERAC)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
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
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 139
        '
        'TextBoxComent
        '
        Me.TextBoxComent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxComent.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxComent.Border.BackColor = System.Drawing.Color.White
        Me.TextBoxComent.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxComent.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxComent.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxComent.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextBoxComent.Border.Class = "TextBoxBorder"
        Me.TextBoxComent.Border.CornerDiameter = 15
        Me.TextBoxComent.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBoxComent.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxComent.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxComent.ForeColor = System.Drawing.Color.Black
        Me.TextBoxComent.Location = New System.Drawing.Point(53, 469)
        Me.TextBoxComent.Multiline = True
        Me.TextBoxComent.Name = "TextBoxComent"
        Me.TextBoxComent.PreventEnterBeep = True
        Me.TextBoxComent.Size = New System.Drawing.Size(1292, 135)
        Me.TextBoxComent.TabIndex = 170
        Me.TextBoxComent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX7.FocusCuesEnabled = False
        Me.ButtonX7.Image = My.Resources.Resources.calculIcon
        Me.ButtonX7.Location = New System.Drawing.Point(625, 50)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX7.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX7.TabIndex = 169
        Me.ButtonX7.TextColor = System.Drawing.Color.White
        '
        'CASHDIFF
        '
        Me.CASHDIFF.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CASHDIFF.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.CASHDIFF.Border.BackColor = System.Drawing.Color.White
        Me.CASHDIFF.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CASHDIFF.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CASHDIFF.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CASHDIFF.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CASHDIFF.Border.Class = "TextBoxBorder"
        Me.CASHDIFF.Border.CornerDiameter = 15
        Me.CASHDIFF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CASHDIFF.DisabledBackColor = System.Drawing.Color.White
        Me.CASHDIFF.Enabled = False
        Me.CASHDIFF.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CASHDIFF.ForeColor = System.Drawing.Color.Black
        Me.CASHDIFF.Location = New System.Drawing.Point(291, 316)
        Me.CASHDIFF.Multiline = True
        Me.CASHDIFF.Name = "CASHDIFF"
        Me.CASHDIFF.PreventEnterBeep = True
        Me.CASHDIFF.Size = New System.Drawing.Size(181, 40)
        Me.CASHDIFF.TabIndex = 159
        Me.CASHDIFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalCredit
        '
        Me.TotalCredit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TotalCredit.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalCredit.Border.BackColor = System.Drawing.Color.White
        Me.TotalCredit.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCredit.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCredit.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCredit.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCredit.Border.Class = "TextBoxBorder"
        Me.TotalCredit.Border.CornerDiameter = 15
        Me.TotalCredit.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalCredit.DisabledBackColor = System.Drawing.Color.White
        Me.TotalCredit.Enabled = False
        Me.TotalCredit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalCredit.ForeColor = System.Drawing.Color.Black
        Me.TotalCredit.Location = New System.Drawing.Point(291, 246)
        Me.TotalCredit.Multiline = True
        Me.TotalCredit.Name = "TotalCredit"
        Me.TotalCredit.PreventEnterBeep = True
        Me.TotalCredit.Size = New System.Drawing.Size(181, 40)
        Me.TotalCredit.TabIndex = 158
        Me.TotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOtalbacth
        '
        Me.TOtalbacth.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TOtalbacth.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TOtalbacth.Border.BackColor = System.Drawing.Color.White
        Me.TOtalbacth.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TOtalbacth.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TOtalbacth.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TOtalbacth.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TOtalbacth.Border.Class = "TextBoxBorder"
        Me.TOtalbacth.Border.CornerDiameter = 15
        Me.TOtalbacth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TOtalbacth.DisabledBackColor = System.Drawing.Color.White
        Me.TOtalbacth.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TOtalbacth.ForeColor = System.Drawing.Color.Black
        Me.TOtalbacth.Location = New System.Drawing.Point(291, 171)
        Me.TOtalbacth.Multiline = True
        Me.TOtalbacth.Name = "TOtalbacth"
        Me.TOtalbacth.PreventEnterBeep = True
        Me.TOtalbacth.Size = New System.Drawing.Size(181, 40)
        Me.TOtalbacth.TabIndex = 157
        Me.TOtalbacth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalTips
        '
        Me.TotalTips.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TotalTips.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalTips.Border.BackColor = System.Drawing.Color.White
        Me.TotalTips.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalTips.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalTips.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalTips.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalTips.Border.Class = "TextBoxBorder"
        Me.TotalTips.Border.CornerDiameter = 15
        Me.TotalTips.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalTips.DisabledBackColor = System.Drawing.Color.White
        Me.TotalTips.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalTips.ForeColor = System.Drawing.Color.Black
        Me.TotalTips.Location = New System.Drawing.Point(291, 96)
        Me.TotalTips.Multiline = True
        Me.TotalTips.Name = "TotalTips"
        Me.TotalTips.PreventEnterBeep = True
        Me.TotalTips.Size = New System.Drawing.Size(181, 40)
        Me.TotalTips.TabIndex = 156
        Me.TotalTips.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(621, 9)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Tag = ""
        Me.Label5.Text = "Close Cashier"
        '
        'TotalINTERAC
        '
        Me.TotalINTERAC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TotalINTERAC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalINTERAC.Border.BackColor = System.Drawing.Color.White
        Me.TotalINTERAC.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalINTERAC.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalINTERAC.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalINTERAC.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalINTERAC.Border.Class = "TextBoxBorder"
        Me.TotalINTERAC.Border.CornerDiameter = 15
        Me.TotalINTERAC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalINTERAC.DisabledBackColor = System.Drawing.Color.White
        Me.TotalINTERAC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalINTERAC.ForeColor = System.Drawing.Color.Black
        Me.TotalINTERAC.Location = New System.Drawing.Point(291, 21)
        Me.TotalINTERAC.Multiline = True
        Me.TotalINTERAC.Name = "TotalINTERAC"
        Me.TotalINTERAC.PreventEnterBeep = True
        Me.TotalINTERAC.Size = New System.Drawing.Size(181, 40)
        Me.TotalINTERAC.TabIndex = 152
        Me.TotalINTERAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(578, 671)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX1.TabIndex = 121
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(709, 671)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX2.TabIndex = 123
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'TouchKeyboard1
        '
        Me.TouchKeyboard1.FloatingLocation = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.FloatingSize = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Location = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.Size = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Text = ""
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1242, 653)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(112, 98)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 187
        Me.PictureBox3.TabStop = False
        '
        'DiaCerrarCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaCerrarCaja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Closing Cash"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents QtyTran As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents text5 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TotalINTERAC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CASHDIFF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TotalCredit As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TOtalbacth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TotalTips As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxComent As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents PictureBox3 As PictureBox
End Class
