<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPayOther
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Ecomm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CashBack = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.LABELTIPOPAGO = New System.Windows.Forms.Label()
        Me.Vuelto = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TEXTTOTAL = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tip4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cheque4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Gift4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Credit4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Debit4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tip2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Tip1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cheque2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cheque1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Gift2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Gift1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Debit2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Debit1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Credit2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Credit1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.Ecomm)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.CashBack)
        Me.PanelEx1.Controls.Add(Me.ButtonX10)
        Me.PanelEx1.Controls.Add(Me.LABELTIPOPAGO)
        Me.PanelEx1.Controls.Add(Me.Vuelto)
        Me.PanelEx1.Controls.Add(Me.Label26)
        Me.PanelEx1.Controls.Add(Me.TEXTTOTAL)
        Me.PanelEx1.Controls.Add(Me.Label25)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.Label22)
        Me.PanelEx1.Controls.Add(Me.Label23)
        Me.PanelEx1.Controls.Add(Me.Label24)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.Cash)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Tip4)
        Me.PanelEx1.Controls.Add(Me.Cheque4)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Gift4)
        Me.PanelEx1.Controls.Add(Me.Credit4)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Debit4)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Tip2)
        Me.PanelEx1.Controls.Add(Me.Tip1)
        Me.PanelEx1.Controls.Add(Me.Cheque2)
        Me.PanelEx1.Controls.Add(Me.Cheque1)
        Me.PanelEx1.Controls.Add(Me.Gift2)
        Me.PanelEx1.Controls.Add(Me.Gift1)
        Me.PanelEx1.Controls.Add(Me.Debit2)
        Me.PanelEx1.Controls.Add(Me.Debit1)
        Me.PanelEx1.Controls.Add(Me.Credit2)
        Me.PanelEx1.Controls.Add(Me.Credit1)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Location = New System.Drawing.Point(10, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1123, 826)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 123
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1005, 706)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 223
        Me.PictureBox3.TabStop = False
        '
        'Ecomm
        '
        Me.Ecomm.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Ecomm.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Ecomm.Border.BackColor = System.Drawing.Color.White
        Me.Ecomm.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Ecomm.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Ecomm.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Ecomm.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Ecomm.Border.Class = "TextBoxBorder"
        Me.Ecomm.Border.CornerDiameter = 15
        Me.Ecomm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Ecomm.DisabledBackColor = System.Drawing.Color.White
        Me.Ecomm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ecomm.ForeColor = System.Drawing.Color.Black
        Me.Ecomm.Location = New System.Drawing.Point(371, 636)
        Me.Ecomm.Name = "Ecomm"
        Me.Ecomm.PreventEnterBeep = True
        Me.Ecomm.Size = New System.Drawing.Size(120, 38)
        Me.Ecomm.TabIndex = 222
        Me.Ecomm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(65, 643)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 25)
        Me.Label2.TabIndex = 221
        Me.Label2.Tag = ""
        Me.Label2.Text = "Ecomm"
        '
        'CashBack
        '
        Me.CashBack.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CashBack.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.CashBack.Border.BackColor = System.Drawing.Color.White
        Me.CashBack.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.CashBack.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.CashBack.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.CashBack.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.CashBack.Border.Class = "TextBoxBorder"
        Me.CashBack.Border.CornerDiameter = 15
        Me.CashBack.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.CashBack.DisabledBackColor = System.Drawing.Color.White
        Me.CashBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashBack.ForeColor = System.Drawing.Color.Black
        Me.CashBack.Location = New System.Drawing.Point(371, 492)
        Me.CashBack.Name = "CashBack"
        Me.CashBack.PreventEnterBeep = True
        Me.CashBack.Size = New System.Drawing.Size(120, 38)
        Me.CashBack.TabIndex = 220
        Me.CashBack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX10.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX10.BackgroundImage = My.Resources.Resources.Reload_01
        Me.ButtonX10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Location = New System.Drawing.Point(499, 706)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX10.Size = New System.Drawing.Size(120, 120)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 204
        Me.ButtonX10.TextColor = System.Drawing.Color.White
        '
        'LABELTIPOPAGO
        '
        Me.LABELTIPOPAGO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LABELTIPOPAGO.AutoSize = True
        Me.LABELTIPOPAGO.BackColor = System.Drawing.Color.Transparent
        Me.LABELTIPOPAGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold)
        Me.LABELTIPOPAGO.ForeColor = System.Drawing.Color.White
        Me.LABELTIPOPAGO.Location = New System.Drawing.Point(473, 36)
        Me.LABELTIPOPAGO.Name = "LABELTIPOPAGO"
        Me.LABELTIPOPAGO.Size = New System.Drawing.Size(197, 55)
        Me.LABELTIPOPAGO.TabIndex = 203
        Me.LABELTIPOPAGO.Text = "OTHER"
        '
        'Vuelto
        '
        Me.Vuelto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Vuelto.AutoSize = True
        Me.Vuelto.BackColor = System.Drawing.Color.Transparent
        Me.Vuelto.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vuelto.ForeColor = System.Drawing.Color.White
        Me.Vuelto.Location = New System.Drawing.Point(251, 36)
        Me.Vuelto.Name = "Vuelto"
        Me.Vuelto.Size = New System.Drawing.Size(94, 55)
        Me.Vuelto.TabIndex = 202
        Me.Vuelto.Text = "0.0"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(37, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(215, 25)
        Me.Label26.TabIndex = 201
        Me.Label26.Text = "Remaining Balance"
        '
        'TEXTTOTAL
        '
        Me.TEXTTOTAL.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TEXTTOTAL.AutoSize = True
        Me.TEXTTOTAL.BackColor = System.Drawing.Color.Transparent
        Me.TEXTTOTAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXTTOTAL.ForeColor = System.Drawing.Color.White
        Me.TEXTTOTAL.Location = New System.Drawing.Point(853, 36)
        Me.TEXTTOTAL.Name = "TEXTTOTAL"
        Me.TEXTTOTAL.Size = New System.Drawing.Size(183, 55)
        Me.TEXTTOTAL.TabIndex = 200
        Me.TEXTTOTAL.Text = "TOTAL"
        Me.TEXTTOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(770, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 25)
        Me.Label25.TabIndex = 199
        Me.Label25.Text = "Total"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(726, 353)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 33)
        Me.Label20.TabIndex = 198
        Me.Label20.Tag = ""
        Me.Label20.Text = "="
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(729, 281)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 33)
        Me.Label21.TabIndex = 197
        Me.Label21.Tag = ""
        Me.Label21.Text = "="
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(729, 209)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 33)
        Me.Label22.TabIndex = 196
        Me.Label22.Tag = ""
        Me.Label22.Text = "="
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(729, 137)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 33)
        Me.Label23.TabIndex = 195
        Me.Label23.Tag = ""
        Me.Label23.Text = "="
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(729, 425)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 33)
        Me.Label24.TabIndex = 194
        Me.Label24.Tag = ""
        Me.Label24.Text = "="
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(520, 355)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 33)
        Me.Label19.TabIndex = 192
        Me.Label19.Tag = ""
        Me.Label19.Text = "+"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(523, 281)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 33)
        Me.Label17.TabIndex = 190
        Me.Label17.Tag = ""
        Me.Label17.Text = "+"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(523, 205)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 33)
        Me.Label15.TabIndex = 188
        Me.Label15.Tag = ""
        Me.Label15.Text = "+"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(523, 132)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 33)
        Me.Label13.TabIndex = 186
        Me.Label13.Tag = ""
        Me.Label13.Text = "+"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(65, 571)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 25)
        Me.Label11.TabIndex = 185
        Me.Label11.Tag = ""
        Me.Label11.Text = "Cash"
        '
        'Cash
        '
        Me.Cash.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cash.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Cash.Border.BackColor = System.Drawing.Color.White
        Me.Cash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cash.Border.Class = "TextBoxBorder"
        Me.Cash.Border.CornerDiameter = 15
        Me.Cash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Cash.DisabledBackColor = System.Drawing.Color.White
        Me.Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cash.ForeColor = System.Drawing.Color.Black
        Me.Cash.Location = New System.Drawing.Point(371, 564)
        Me.Cash.Name = "Cash"
        Me.Cash.PreventEnterBeep = True
        Me.Cash.Size = New System.Drawing.Size(120, 38)
        Me.Cash.TabIndex = 184
        Me.Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(65, 499)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 25)
        Me.Label10.TabIndex = 183
        Me.Label10.Tag = ""
        Me.Label10.Text = "Cash Back"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(523, 425)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 33)
        Me.Label8.TabIndex = 180
        Me.Label8.Tag = ""
        Me.Label8.Text = "+"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(65, 427)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 25)
        Me.Label7.TabIndex = 179
        Me.Label7.Tag = ""
        Me.Label7.Text = "Tip"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(65, 355)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 25)
        Me.Label6.TabIndex = 178
        Me.Label6.Tag = ""
        Me.Label6.Text = "Cheque"
        '
        'Tip4
        '
        Me.Tip4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tip4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Tip4.Border.BackColor = System.Drawing.Color.White
        Me.Tip4.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip4.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip4.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip4.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip4.Border.Class = "TextBoxBorder"
        Me.Tip4.Border.CornerDiameter = 15
        Me.Tip4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Tip4.DisabledBackColor = System.Drawing.Color.White
        Me.Tip4.Enabled = False
        Me.Tip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tip4.ForeColor = System.Drawing.Color.Black
        Me.Tip4.Location = New System.Drawing.Point(775, 420)
        Me.Tip4.Name = "Tip4"
        Me.Tip4.PreventEnterBeep = True
        Me.Tip4.Size = New System.Drawing.Size(120, 38)
        Me.Tip4.TabIndex = 177
        Me.Tip4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cheque4
        '
        Me.Cheque4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cheque4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Cheque4.Border.BackColor = System.Drawing.Color.White
        Me.Cheque4.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque4.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque4.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque4.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque4.Border.Class = "TextBoxBorder"
        Me.Cheque4.Border.CornerDiameter = 15
        Me.Cheque4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Cheque4.DisabledBackColor = System.Drawing.Color.White
        Me.Cheque4.Enabled = False
        Me.Cheque4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cheque4.ForeColor = System.Drawing.Color.Black
        Me.Cheque4.Location = New System.Drawing.Point(775, 348)
        Me.Cheque4.Name = "Cheque4"
        Me.Cheque4.PreventEnterBeep = True
        Me.Cheque4.Size = New System.Drawing.Size(120, 38)
        Me.Cheque4.TabIndex = 176
        Me.Cheque4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(65, 283)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 25)
        Me.Label5.TabIndex = 175
        Me.Label5.Tag = ""
        Me.Label5.Text = "Gift Card"
        '
        'Gift4
        '
        Me.Gift4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Gift4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Gift4.Border.BackColor = System.Drawing.Color.White
        Me.Gift4.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift4.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift4.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift4.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift4.Border.Class = "TextBoxBorder"
        Me.Gift4.Border.CornerDiameter = 15
        Me.Gift4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Gift4.DisabledBackColor = System.Drawing.Color.White
        Me.Gift4.Enabled = False
        Me.Gift4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gift4.ForeColor = System.Drawing.Color.Black
        Me.Gift4.Location = New System.Drawing.Point(775, 276)
        Me.Gift4.Name = "Gift4"
        Me.Gift4.PreventEnterBeep = True
        Me.Gift4.Size = New System.Drawing.Size(120, 38)
        Me.Gift4.TabIndex = 174
        Me.Gift4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Credit4
        '
        Me.Credit4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Credit4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Credit4.Border.BackColor = System.Drawing.Color.White
        Me.Credit4.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit4.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit4.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit4.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit4.Border.Class = "TextBoxBorder"
        Me.Credit4.Border.CornerDiameter = 15
        Me.Credit4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Credit4.DisabledBackColor = System.Drawing.Color.White
        Me.Credit4.Enabled = False
        Me.Credit4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Credit4.ForeColor = System.Drawing.Color.Black
        Me.Credit4.Location = New System.Drawing.Point(775, 204)
        Me.Credit4.Name = "Credit4"
        Me.Credit4.PreventEnterBeep = True
        Me.Credit4.Size = New System.Drawing.Size(120, 38)
        Me.Credit4.TabIndex = 173
        Me.Credit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(65, 211)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 25)
        Me.Label4.TabIndex = 172
        Me.Label4.Tag = ""
        Me.Label4.Text = "Credit"
        '
        'Debit4
        '
        Me.Debit4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Debit4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Debit4.Border.BackColor = System.Drawing.Color.White
        Me.Debit4.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit4.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit4.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit4.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit4.Border.Class = "TextBoxBorder"
        Me.Debit4.Border.CornerDiameter = 15
        Me.Debit4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Debit4.DisabledBackColor = System.Drawing.Color.White
        Me.Debit4.Enabled = False
        Me.Debit4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Debit4.ForeColor = System.Drawing.Color.Black
        Me.Debit4.Location = New System.Drawing.Point(775, 132)
        Me.Debit4.Name = "Debit4"
        Me.Debit4.PreventEnterBeep = True
        Me.Debit4.Size = New System.Drawing.Size(120, 38)
        Me.Debit4.TabIndex = 171
        Me.Debit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(65, 139)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 25)
        Me.Label1.TabIndex = 170
        Me.Label1.Tag = ""
        Me.Label1.Text = "Debit"
        '
        'Tip2
        '
        Me.Tip2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tip2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Tip2.Border.BackColor = System.Drawing.Color.White
        Me.Tip2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip2.Border.Class = "TextBoxBorder"
        Me.Tip2.Border.CornerDiameter = 15
        Me.Tip2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Tip2.DisabledBackColor = System.Drawing.Color.White
        Me.Tip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Tip2.ForeColor = System.Drawing.Color.Black
        Me.Tip2.Location = New System.Drawing.Point(593, 420)
        Me.Tip2.Name = "Tip2"
        Me.Tip2.PreventEnterBeep = True
        Me.Tip2.Size = New System.Drawing.Size(120, 38)
        Me.Tip2.TabIndex = 168
        Me.Tip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tip1
        '
        Me.Tip1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Tip1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Tip1.Border.BackColor = System.Drawing.Color.White
        Me.Tip1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Tip1.Border.Class = "TextBoxBorder"
        Me.Tip1.Border.CornerDiameter = 15
        Me.Tip1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Tip1.DisabledBackColor = System.Drawing.Color.White
        Me.Tip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Tip1.ForeColor = System.Drawing.Color.Black
        Me.Tip1.Location = New System.Drawing.Point(371, 420)
        Me.Tip1.Name = "Tip1"
        Me.Tip1.PreventEnterBeep = True
        Me.Tip1.Size = New System.Drawing.Size(120, 38)
        Me.Tip1.TabIndex = 167
        Me.Tip1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cheque2
        '
        Me.Cheque2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cheque2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Cheque2.Border.BackColor = System.Drawing.Color.White
        Me.Cheque2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque2.Border.Class = "TextBoxBorder"
        Me.Cheque2.Border.CornerDiameter = 15
        Me.Cheque2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Cheque2.DisabledBackColor = System.Drawing.Color.White
        Me.Cheque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Cheque2.ForeColor = System.Drawing.Color.Black
        Me.Cheque2.Location = New System.Drawing.Point(593, 348)
        Me.Cheque2.Name = "Cheque2"
        Me.Cheque2.PreventEnterBeep = True
        Me.Cheque2.Size = New System.Drawing.Size(120, 38)
        Me.Cheque2.TabIndex = 165
        Me.Cheque2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cheque1
        '
        Me.Cheque1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cheque1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Cheque1.Border.BackColor = System.Drawing.Color.White
        Me.Cheque1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Cheque1.Border.Class = "TextBoxBorder"
        Me.Cheque1.Border.CornerDiameter = 15
        Me.Cheque1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Cheque1.DisabledBackColor = System.Drawing.Color.White
        Me.Cheque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Cheque1.ForeColor = System.Drawing.Color.Black
        Me.Cheque1.Location = New System.Drawing.Point(371, 348)
        Me.Cheque1.Name = "Cheque1"
        Me.Cheque1.PreventEnterBeep = True
        Me.Cheque1.Size = New System.Drawing.Size(120, 38)
        Me.Cheque1.TabIndex = 164
        Me.Cheque1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gift2
        '
        Me.Gift2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Gift2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Gift2.Border.BackColor = System.Drawing.Color.White
        Me.Gift2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift2.Border.Class = "TextBoxBorder"
        Me.Gift2.Border.CornerDiameter = 15
        Me.Gift2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Gift2.DisabledBackColor = System.Drawing.Color.White
        Me.Gift2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Gift2.ForeColor = System.Drawing.Color.Black
        Me.Gift2.Location = New System.Drawing.Point(593, 276)
        Me.Gift2.Name = "Gift2"
        Me.Gift2.PreventEnterBeep = True
        Me.Gift2.Size = New System.Drawing.Size(120, 38)
        Me.Gift2.TabIndex = 162
        Me.Gift2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gift1
        '
        Me.Gift1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Gift1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Gift1.Border.BackColor = System.Drawing.Color.White
        Me.Gift1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Gift1.Border.Class = "TextBoxBorder"
        Me.Gift1.Border.CornerDiameter = 15
        Me.Gift1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Gift1.DisabledBackColor = System.Drawing.Color.White
        Me.Gift1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Gift1.ForeColor = System.Drawing.Color.Black
        Me.Gift1.Location = New System.Drawing.Point(371, 276)
        Me.Gift1.Name = "Gift1"
        Me.Gift1.PreventEnterBeep = True
        Me.Gift1.Size = New System.Drawing.Size(120, 38)
        Me.Gift1.TabIndex = 161
        Me.Gift1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Debit2
        '
        Me.Debit2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Debit2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Debit2.Border.BackColor = System.Drawing.Color.White
        Me.Debit2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit2.Border.Class = "TextBoxBorder"
        Me.Debit2.Border.CornerDiameter = 15
        Me.Debit2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Debit2.DisabledBackColor = System.Drawing.Color.White
        Me.Debit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Debit2.ForeColor = System.Drawing.Color.Black
        Me.Debit2.Location = New System.Drawing.Point(593, 132)
        Me.Debit2.Name = "Debit2"
        Me.Debit2.PreventEnterBeep = True
        Me.Debit2.Size = New System.Drawing.Size(120, 38)
        Me.Debit2.TabIndex = 159
        Me.Debit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Debit1
        '
        Me.Debit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Debit1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Debit1.Border.BackColor = System.Drawing.Color.White
        Me.Debit1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Debit1.Border.Class = "TextBoxBorder"
        Me.Debit1.Border.CornerDiameter = 15
        Me.Debit1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Debit1.DisabledBackColor = System.Drawing.Color.White
        Me.Debit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Debit1.ForeColor = System.Drawing.Color.Black
        Me.Debit1.Location = New System.Drawing.Point(371, 132)
        Me.Debit1.Name = "Debit1"
        Me.Debit1.PreventEnterBeep = True
        Me.Debit1.Size = New System.Drawing.Size(120, 38)
        Me.Debit1.TabIndex = 158
        Me.Debit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Credit2
        '
        Me.Credit2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Credit2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Credit2.Border.BackColor = System.Drawing.Color.White
        Me.Credit2.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit2.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit2.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit2.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit2.Border.Class = "TextBoxBorder"
        Me.Credit2.Border.CornerDiameter = 15
        Me.Credit2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Credit2.DisabledBackColor = System.Drawing.Color.White
        Me.Credit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Credit2.ForeColor = System.Drawing.Color.Black
        Me.Credit2.Location = New System.Drawing.Point(593, 204)
        Me.Credit2.Name = "Credit2"
        Me.Credit2.PreventEnterBeep = True
        Me.Credit2.Size = New System.Drawing.Size(120, 38)
        Me.Credit2.TabIndex = 156
        Me.Credit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Credit1
        '
        Me.Credit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Credit1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Credit1.Border.BackColor = System.Drawing.Color.White
        Me.Credit1.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit1.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit1.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit1.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.None
        Me.Credit1.Border.Class = "TextBoxBorder"
        Me.Credit1.Border.CornerDiameter = 15
        Me.Credit1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Diagonal
        Me.Credit1.DisabledBackColor = System.Drawing.Color.White
        Me.Credit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Credit1.ForeColor = System.Drawing.Color.Black
        Me.Credit1.Location = New System.Drawing.Point(371, 204)
        Me.Credit1.Name = "Credit1"
        Me.Credit1.PreventEnterBeep = True
        Me.Credit1.Size = New System.Drawing.Size(120, 38)
        Me.Credit1.TabIndex = 152
        Me.Credit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(368, 706)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(120, 120)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 121
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImage = My.Resources.Resources.Tick_02
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(635, 706)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(120, 120)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 123
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'DiaPayOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1142, 836)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaPayOther"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Break Taken"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Credit1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Tip2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Tip1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cheque2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cheque1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Gift2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Gift1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Debit2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Debit1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Credit2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Debit4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tip4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cheque4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Gift4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Credit4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Cash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TEXTTOTAL As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Vuelto As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LABELTIPOPAGO As System.Windows.Forms.Label
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CashBack As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Ecomm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
