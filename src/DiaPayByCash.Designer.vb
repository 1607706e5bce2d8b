<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPayByCash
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.LabelTip = New System.Windows.Forms.Label()
        Me.balanceLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LABELTIPOPAGO = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.TEXTTOTAL = New System.Windows.Forms.Label()
        Me.TotalBefore = New System.Windows.Forms.Label()
        Me.TotalRounded = New System.Windows.Forms.Label()
        Me.TextTip = New System.Windows.Forms.Label()
        Me.Vuelto = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.CARD_INFO = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TEXTMONTOPAGADO_Integer = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.TEXTMONTOPAGADODEcimals = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ExtraLAbel = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.Location = New System.Drawing.Point(241, 647)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 42)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "Cancel"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Visible = False
        '
        'Button15
        '
        Me.Button15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button15.Location = New System.Drawing.Point(127, 3)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(115, 90)
        Me.Button15.TabIndex = 39
        Me.Button15.Text = "$  50"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button12.Location = New System.Drawing.Point(124, 292)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(115, 90)
        Me.Button12.TabIndex = 42
        Me.Button12.Text = "$100"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button19.Location = New System.Drawing.Point(2, 100)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(115, 90)
        Me.Button19.TabIndex = 35
        Me.Button19.Text = "$  10"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button14.Location = New System.Drawing.Point(126, 100)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(115, 90)
        Me.Button14.TabIndex = 40
        Me.Button14.Text = "$  60"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.OK_Button.ForeColor = System.Drawing.Color.White
        Me.OK_Button.Location = New System.Drawing.Point(124, 388)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(115, 90)
        Me.OK_Button.TabIndex = 25
        Me.OK_Button.Text = "Exact"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button13.Location = New System.Drawing.Point(125, 196)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(115, 90)
        Me.Button13.TabIndex = 41
        Me.Button13.Text = "$  80"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button18.Location = New System.Drawing.Point(2, 196)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(115, 90)
        Me.Button18.TabIndex = 36
        Me.Button18.Text = "$  20"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button20.Location = New System.Drawing.Point(3, 3)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(115, 90)
        Me.Button20.TabIndex = 34
        Me.Button20.Text = "$  5"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button17.Location = New System.Drawing.Point(3, 292)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(115, 90)
        Me.Button17.TabIndex = 37
        Me.Button17.Text = "$  30"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button16.Location = New System.Drawing.Point(2, 388)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(115, 90)
        Me.Button16.TabIndex = 38
        Me.Button16.Text = "$  40"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'LabelTip
        '
        Me.LabelTip.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelTip.AutoSize = True
        Me.LabelTip.BackColor = System.Drawing.Color.Transparent
        Me.LabelTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTip.ForeColor = System.Drawing.Color.White
        Me.LabelTip.Location = New System.Drawing.Point(1039, 106)
        Me.LabelTip.Name = "LabelTip"
        Me.LabelTip.Size = New System.Drawing.Size(125, 24)
        Me.LabelTip.TabIndex = 16
        Me.LabelTip.Text = "Grauity (Tip)"
        '
        'balanceLabel
        '
        Me.balanceLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.balanceLabel.AutoSize = True
        Me.balanceLabel.BackColor = System.Drawing.Color.Transparent
        Me.balanceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.balanceLabel.ForeColor = System.Drawing.Color.White
        Me.balanceLabel.Location = New System.Drawing.Point(1039, 144)
        Me.balanceLabel.Name = "balanceLabel"
        Me.balanceLabel.Size = New System.Drawing.Size(191, 24)
        Me.balanceLabel.TabIndex = 17
        Me.balanceLabel.Text = "Remaining Balance"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1039, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 24)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Arrondissement"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1039, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 24)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Total"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(698, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 24)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Total"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(532, 483)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(388, 24)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Amount to Pay"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LABELTIPOPAGO
        '
        Me.LABELTIPOPAGO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LABELTIPOPAGO.BackColor = System.Drawing.Color.Transparent
        Me.LABELTIPOPAGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LABELTIPOPAGO.ForeColor = System.Drawing.Color.White
        Me.LABELTIPOPAGO.Location = New System.Drawing.Point(436, 169)
        Me.LABELTIPOPAGO.Name = "LABELTIPOPAGO"
        Me.LABELTIPOPAGO.Size = New System.Drawing.Size(581, 55)
        Me.LABELTIPOPAGO.TabIndex = 58
        Me.LABELTIPOPAGO.Text = "CASH"
        Me.LABELTIPOPAGO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Panel1.Controls.Add(Me.ButtonX8)
        Me.Panel1.Controls.Add(Me.ButtonX6)
        Me.Panel1.Controls.Add(Me.ButtonX13)
        Me.Panel1.Controls.Add(Me.ButtonX7)
        Me.Panel1.Controls.Add(Me.ButtonX12)
        Me.Panel1.Controls.Add(Me.ButtonX11)
        Me.Panel1.Controls.Add(Me.ButtonX3)
        Me.Panel1.Controls.Add(Me.ButtonX9)
        Me.Panel1.Controls.Add(Me.ButtonX5)
        Me.Panel1.Controls.Add(Me.ButtonX4)
        Me.Panel1.Location = New System.Drawing.Point(1023, 185)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 445)
        Me.Panel1.TabIndex = 187
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX8.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.FocusCuesEnabled = False
        Me.ButtonX8.Image = My.Resources.Resources.Number_2_Icon
        Me.ButtonX8.Location = New System.Drawing.Point(113, 54)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX8.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 174
        Me.ButtonX8.TextColor = System.Drawing.Color.White
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX7.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.FocusCuesEnabled = False
        Me.ButtonX7.Image = My.Resources.Resources.Number_0_Icon
        Me.ButtonX7.Location = New System.Drawing.Point(114, 326)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX7.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 169
        Me.ButtonX7.TextColor = System.Drawing.Color.White
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Image = My.Resources.Resources.Number_5_Icon
        Me.ButtonX3.Location = New System.Drawing.Point(113, 144)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 170
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Image = My.Resources.Resources.Number_9_Icon
        Me.ButtonX4.Location = New System.Drawing.Point(223, 234)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 171
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Image = My.Resources.Resources.Number_6_Icon
        Me.ButtonX5.Location = New System.Drawing.Point(223, 144)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX5.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 172
        Me.ButtonX5.TextColor = System.Drawing.Color.White
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.FocusCuesEnabled = False
        Me.ButtonX6.Image = My.Resources.Resources.Number_1_Icon
        Me.ButtonX6.Location = New System.Drawing.Point(3, 54)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX6.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 173
        Me.ButtonX6.TextColor = System.Drawing.Color.White
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX9.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.FocusCuesEnabled = False
        Me.ButtonX9.Image = My.Resources.Resources.Number_4_Icon
        Me.ButtonX9.Location = New System.Drawing.Point(3, 144)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX9.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 175
        Me.ButtonX9.TextColor = System.Drawing.Color.White
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX11.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.FocusCuesEnabled = False
        Me.ButtonX11.Image = My.Resources.Resources.Number_3_Icon
        Me.ButtonX11.Location = New System.Drawing.Point(223, 54)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX11.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 177
        Me.ButtonX11.TextColor = System.Drawing.Color.White
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX12.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.FocusCuesEnabled = False
        Me.ButtonX12.Image = My.Resources.Resources.Number_7_Icon
        Me.ButtonX12.Location = New System.Drawing.Point(3, 234)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX12.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.TabIndex = 178
        Me.ButtonX12.TextColor = System.Drawing.Color.White
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX13.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.FocusCuesEnabled = False
        Me.ButtonX13.Image = My.Resources.Resources.Number_8_Icon
        Me.ButtonX13.Location = New System.Drawing.Point(113, 234)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX13.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 179
        Me.ButtonX13.TextColor = System.Drawing.Color.White
        '
        'TEXTTOTAL
        '
        Me.TEXTTOTAL.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TEXTTOTAL.BackColor = System.Drawing.Color.Transparent
        Me.TEXTTOTAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXTTOTAL.ForeColor = System.Drawing.Color.White
        Me.TEXTTOTAL.Location = New System.Drawing.Point(493, 294)
        Me.TEXTTOTAL.Name = "TEXTTOTAL"
        Me.TEXTTOTAL.Size = New System.Drawing.Size(466, 73)
        Me.TEXTTOTAL.TabIndex = 188
        Me.TEXTTOTAL.Text = "TOTAL"
        Me.TEXTTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBefore
        '
        Me.TotalBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TotalBefore.AutoSize = True
        Me.TotalBefore.BackColor = System.Drawing.Color.Transparent
        Me.TotalBefore.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TotalBefore.ForeColor = System.Drawing.Color.White
        Me.TotalBefore.Location = New System.Drawing.Point(1271, 30)
        Me.TotalBefore.Name = "TotalBefore"
        Me.TotalBefore.Size = New System.Drawing.Size(38, 24)
        Me.TotalBefore.TabIndex = 189
        Me.TotalBefore.Text = "0.0"
        '
        'TotalRounded
        '
        Me.TotalRounded.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TotalRounded.AutoSize = True
        Me.TotalRounded.BackColor = System.Drawing.Color.Transparent
        Me.TotalRounded.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TotalRounded.ForeColor = System.Drawing.Color.White
        Me.TotalRounded.Location = New System.Drawing.Point(1271, 68)
        Me.TotalRounded.Name = "TotalRounded"
        Me.TotalRounded.Size = New System.Drawing.Size(38, 24)
        Me.TotalRounded.TabIndex = 190
        Me.TotalRounded.Text = "0.0"
        '
        'TextTip
        '
        Me.TextTip.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextTip.AutoSize = True
        Me.TextTip.BackColor = System.Drawing.Color.Transparent
        Me.TextTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TextTip.ForeColor = System.Drawing.Color.White
        Me.TextTip.Location = New System.Drawing.Point(1271, 106)
        Me.TextTip.Name = "TextTip"
        Me.TextTip.Size = New System.Drawing.Size(38, 24)
        Me.TextTip.TabIndex = 191
        Me.TextTip.Text = "0.0"
        '
        'Vuelto
        '
        Me.Vuelto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Vuelto.AutoSize = True
        Me.Vuelto.BackColor = System.Drawing.Color.Transparent
        Me.Vuelto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Vuelto.ForeColor = System.Drawing.Color.White
        Me.Vuelto.Location = New System.Drawing.Point(1271, 144)
        Me.Vuelto.Name = "Vuelto"
        Me.Vuelto.Size = New System.Drawing.Size(38, 24)
        Me.Vuelto.TabIndex = 192
        Me.Vuelto.Text = "0.0"
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ExtraLAbel)
        Me.PanelEx1.Controls.Add(Me.WebBrowser1)
        Me.PanelEx1.Controls.Add(Me.Panel2)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.CARD_INFO)
        Me.PanelEx1.Controls.Add(Me.TEXTMONTOPAGADO_Integer)
        Me.PanelEx1.Controls.Add(Me.Imagen)
        Me.PanelEx1.Controls.Add(Me.Vuelto)
        Me.PanelEx1.Controls.Add(Me.TextTip)
        Me.PanelEx1.Controls.Add(Me.TotalRounded)
        Me.PanelEx1.Controls.Add(Me.TotalBefore)
        Me.PanelEx1.Controls.Add(Me.TEXTTOTAL)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Controls.Add(Me.LABELTIPOPAGO)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.ButtonX10)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.balanceLabel)
        Me.PanelEx1.Controls.Add(Me.LabelTip)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.TEXTMONTOPAGADODEcimals)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(5, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1366, 764)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 171
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button20)
        Me.Panel2.Controls.Add(Me.Button15)
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Controls.Add(Me.Button19)
        Me.Panel2.Controls.Add(Me.Button14)
        Me.Panel2.Controls.Add(Me.OK_Button)
        Me.Panel2.Controls.Add(Me.Button13)
        Me.Panel2.Controls.Add(Me.Button18)
        Me.Panel2.Controls.Add(Me.Button17)
        Me.Panel2.Controls.Add(Me.Button16)
        Me.Panel2.Location = New System.Drawing.Point(32, 155)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(251, 475)
        Me.Panel2.TabIndex = 201
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1242, 652)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 200
        Me.PictureBox3.TabStop = False
        '
        'CARD_INFO
        '
        Me.CARD_INFO.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CARD_INFO.AutoSize = True
        Me.CARD_INFO.BackColor = System.Drawing.Color.Transparent
        Me.CARD_INFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CARD_INFO.ForeColor = System.Drawing.Color.White
        Me.CARD_INFO.Location = New System.Drawing.Point(436, 9)
        Me.CARD_INFO.Name = "CARD_INFO"
        Me.CARD_INFO.Size = New System.Drawing.Size(97, 29)
        Me.CARD_INFO.TabIndex = 199
        Me.CARD_INFO.Text = "TOTAL"
        Me.CARD_INFO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(427, 756)
        Me.WebBrowser1.TabIndex = 198
        Me.WebBrowser1.Url = New System.Uri("https://www.clover.com/tx/p/", System.UriKind.Absolute)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'TEXTMONTOPAGADO_Integer
        '
        Me.TEXTMONTOPAGADO_Integer.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TEXTMONTOPAGADO_Integer.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TEXTMONTOPAGADO_Integer.Border.BackColor = System.Drawing.Color.White
        Me.TEXTMONTOPAGADO_Integer.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADO_Integer.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADO_Integer.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADO_Integer.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADO_Integer.Border.Class = "TextBoxBorder"
        Me.TEXTMONTOPAGADO_Integer.Border.CornerDiameter = 15
        Me.TEXTMONTOPAGADO_Integer.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TEXTMONTOPAGADO_Integer.DisabledBackColor = System.Drawing.Color.White
        Me.TEXTMONTOPAGADO_Integer.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold)
        Me.TEXTMONTOPAGADO_Integer.ForeColor = System.Drawing.Color.Black
        Me.TEXTMONTOPAGADO_Integer.Location = New System.Drawing.Point(534, 515)
        Me.TEXTMONTOPAGADO_Integer.Name = "TEXTMONTOPAGADO_Integer"
        Me.TEXTMONTOPAGADO_Integer.PreventEnterBeep = True
        Me.TEXTMONTOPAGADO_Integer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TEXTMONTOPAGADO_Integer.Size = New System.Drawing.Size(283, 95)
        Me.TEXTMONTOPAGADO_Integer.TabIndex = 196
        Me.TEXTMONTOPAGADO_Integer.Text = "00"
        '
        'Imagen
        '
        Me.Imagen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Imagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Imagen.Image = My.Resources.Resources.cash
        Me.Imagen.Location = New System.Drawing.Point(436, 64)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(581, 100)
        Me.Imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Imagen.TabIndex = 193
        Me.Imagen.TabStop = False
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX10.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Image = My.Resources.Resources.Reload_01
        Me.ButtonX10.Location = New System.Drawing.Point(645, 662)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX10.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 180
        Me.ButtonX10.TextColor = System.Drawing.Color.White
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(510, 662)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(780, 662)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'TEXTMONTOPAGADODEcimals
        '
        Me.TEXTMONTOPAGADODEcimals.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TEXTMONTOPAGADODEcimals.Border.BackColor = System.Drawing.Color.White
        Me.TEXTMONTOPAGADODEcimals.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADODEcimals.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADODEcimals.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADODEcimals.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TEXTMONTOPAGADODEcimals.Border.Class = "TextBoxBorder"
        Me.TEXTMONTOPAGADODEcimals.Border.CornerDiameter = 15
        Me.TEXTMONTOPAGADODEcimals.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TEXTMONTOPAGADODEcimals.Border.PaddingBottom = 18
        Me.TEXTMONTOPAGADODEcimals.Border.PaddingLeft = 18
        Me.TEXTMONTOPAGADODEcimals.Border.PaddingRight = 18
        Me.TEXTMONTOPAGADODEcimals.Border.PaddingTop = 18
        Me.TEXTMONTOPAGADODEcimals.DisabledBackColor = System.Drawing.Color.White
        Me.TEXTMONTOPAGADODEcimals.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXTMONTOPAGADODEcimals.ForeColor = System.Drawing.Color.Brown
        Me.TEXTMONTOPAGADODEcimals.Location = New System.Drawing.Point(820, 516)
        Me.TEXTMONTOPAGADODEcimals.Name = "TEXTMONTOPAGADODEcimals"
        Me.TEXTMONTOPAGADODEcimals.PreventEnterBeep = True
        Me.TEXTMONTOPAGADODEcimals.Size = New System.Drawing.Size(102, 96)
        Me.TEXTMONTOPAGADODEcimals.TabIndex = 197
        Me.TEXTMONTOPAGADODEcimals.Text = "00"
        Me.TEXTMONTOPAGADODEcimals.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TEXTMONTOPAGADODEcimals.WatermarkImageAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'ExtraLAbel
        '
        Me.ExtraLAbel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExtraLAbel.BackColor = System.Drawing.Color.Transparent
        Me.ExtraLAbel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraLAbel.ForeColor = System.Drawing.Color.White
        Me.ExtraLAbel.Location = New System.Drawing.Point(439, 215)
        Me.ExtraLAbel.Name = "ExtraLAbel"
        Me.ExtraLAbel.Size = New System.Drawing.Size(581, 55)
        Me.ExtraLAbel.TabIndex = 202
        Me.ExtraLAbel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DiaPayByCash
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.CancelButton = Me.Button1
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1376, 792)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.DarkRed
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaPayByCash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PAYBYCASH"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelTip As System.Windows.Forms.Label
    Friend WithEvents balanceLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LABELTIPOPAGO As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TEXTTOTAL As System.Windows.Forms.Label
    Friend WithEvents TotalBefore As System.Windows.Forms.Label
    Friend WithEvents TotalRounded As System.Windows.Forms.Label
    Friend WithEvents TextTip As System.Windows.Forms.Label
    Friend WithEvents Vuelto As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Imagen As System.Windows.Forms.PictureBox
    Friend WithEvents TEXTMONTOPAGADO_Integer As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents TEXTMONTOPAGADODEcimals As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents CARD_INFO As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ExtraLAbel As System.Windows.Forms.Label
End Class
