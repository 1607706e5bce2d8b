<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DiaReciboFind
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.CHANGETYPEPAYMENT_BUTTON = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.REFUND_PARTIAL = New DevComponents.DotNetBar.ButtonX()
        Me.CreditButton = New DevComponents.DotNetBar.ButtonX()
        Me.REproButton = New DevComponents.DotNetBar.ButtonX()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TransType = New System.Windows.Forms.Label()
        Me.utclote1 = New System.Windows.Forms.Label()
        Me.utc1 = New System.Windows.Forms.Label()
        Me.PRINTMODE1 = New System.Windows.Forms.Label()
        Me.Lot1Label = New System.Windows.Forms.Label()
        Me.Quebec_DateLOT = New System.Windows.Forms.Label()
        Me.Quebec_NoLot = New System.Windows.Forms.Label()
        Me.ULTIMOVUELTO = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Quebec_IDAPPRL = New System.Windows.Forms.Label()
        Me.Quebec_NoTrans = New System.Windows.Forms.Label()
        Me.Quebec_Date = New System.Windows.Forms.Label()
        Me.QRPicture = New System.Windows.Forms.PictureBox()
        Me.PanelNewBill = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextREcibo2 = New System.Windows.Forms.RichTextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TransType2 = New System.Windows.Forms.Label()
        Me.utclote2 = New System.Windows.Forms.Label()
        Me.utc2 = New System.Windows.Forms.Label()
        Me.PRINTMODE2 = New System.Windows.Forms.Label()
        Me.Lot2Label = New System.Windows.Forms.Label()
        Me.Quebec_DateLOT2 = New System.Windows.Forms.Label()
        Me.Quebec_NoLot2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Quebec_IDAPPRL2 = New System.Windows.Forms.Label()
        Me.Quebec_NoTrans2 = New System.Windows.Forms.Label()
        Me.Quebec_Date2 = New System.Windows.Forms.Label()
        Me.QRPicture2 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ButtonAgregar = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonMenos1 = New DevComponents.DotNetBar.ButtonX()
        Me.IDPURCHASE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonCopieMerchant = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNewBill.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.QRPicture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.CHANGETYPEPAYMENT_BUTTON)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.REFUND_PARTIAL)
        Me.PanelEx1.Controls.Add(Me.CreditButton)
        Me.PanelEx1.Controls.Add(Me.REproButton)
        Me.PanelEx1.Controls.Add(Me.Panel8)
        Me.PanelEx1.Controls.Add(Me.Panel7)
        Me.PanelEx1.Controls.Add(Me.PanelNewBill)
        Me.PanelEx1.Controls.Add(Me.Panel3)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.ButtonCopieMerchant)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 11)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1896, 1176)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = CType(2, DevComponents.DotNetBar.eCornerType)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 112
        '
        'CHANGETYPEPAYMENT_BUTTON
        '
        Me.CHANGETYPEPAYMENT_BUTTON.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CHANGETYPEPAYMENT_BUTTON.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CHANGETYPEPAYMENT_BUTTON.BackColor = System.Drawing.Color.Transparent
        Me.CHANGETYPEPAYMENT_BUTTON.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CHANGETYPEPAYMENT_BUTTON.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.CHANGETYPEPAYMENT_BUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHANGETYPEPAYMENT_BUTTON.Location = New System.Drawing.Point(1163, 1075)
        Me.CHANGETYPEPAYMENT_BUTTON.Name = "CHANGETYPEPAYMENT_BUTTON"
        Me.CHANGETYPEPAYMENT_BUTTON.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.CHANGETYPEPAYMENT_BUTTON.Size = New System.Drawing.Size(277, 77)
        Me.CHANGETYPEPAYMENT_BUTTON.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CHANGETYPEPAYMENT_BUTTON.TabIndex = 215
        Me.CHANGETYPEPAYMENT_BUTTON.Tag = ""
        Me.CHANGETYPEPAYMENT_BUTTON.Text = "CHANGER LE TYPE DE PAIEMENT"
        Me.CHANGETYPEPAYMENT_BUTTON.TextColor = System.Drawing.Color.White
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(257, 1014)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(301, 31)
        Me.Label4.TabIndex = 213
        Me.Label4.Text = "COPY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1133, 1014)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(301, 31)
        Me.Label3.TabIndex = 212
        Me.Label3.Text = "REMBOURSEMENT"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'REFUND_PARTIAL
        '
        Me.REFUND_PARTIAL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REFUND_PARTIAL.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.REFUND_PARTIAL.BackColor = System.Drawing.Color.Transparent
        Me.REFUND_PARTIAL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.REFUND_PARTIAL.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.REFUND_PARTIAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REFUND_PARTIAL.Location = New System.Drawing.Point(1450, 1075)
        Me.REFUND_PARTIAL.Name = "REFUND_PARTIAL"
        Me.REFUND_PARTIAL.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.REFUND_PARTIAL.Size = New System.Drawing.Size(278, 77)
        Me.REFUND_PARTIAL.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.REFUND_PARTIAL.TabIndex = 211
        Me.REFUND_PARTIAL.Tag = ""
        Me.REFUND_PARTIAL.Text = "REMBOURSEMENT PARTIEL"
        Me.REFUND_PARTIAL.TextColor = System.Drawing.Color.White
        '
        'CreditButton
        '
        Me.CreditButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CreditButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CreditButton.BackColor = System.Drawing.Color.Transparent
        Me.CreditButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CreditButton.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.CreditButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditButton.Location = New System.Drawing.Point(856, 1075)
        Me.CreditButton.Name = "CreditButton"
        Me.CreditButton.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.CreditButton.Size = New System.Drawing.Size(284, 77)
        Me.CreditButton.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CreditButton.TabIndex = 210
        Me.CreditButton.Tag = ""
        Me.CreditButton.Text = "NOTE DE CRÉDIT FULL REMBOURSEMENT"
        Me.CreditButton.TextColor = System.Drawing.Color.White
        '
        'REproButton
        '
        Me.REproButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REproButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.REproButton.BackColor = System.Drawing.Color.Transparent
        Me.REproButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.REproButton.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.REproButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REproButton.Location = New System.Drawing.Point(172, 1075)
        Me.REproButton.Name = "REproButton"
        Me.REproButton.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.REproButton.Size = New System.Drawing.Size(233, 77)
        Me.REproButton.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.REproButton.TabIndex = 209
        Me.REproButton.Tag = ""
        Me.REproButton.Text = "REPRODUCTION DE FACTURATION"
        Me.REproButton.TextColor = System.Drawing.Color.White
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Location = New System.Drawing.Point(897, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(26, 927)
        Me.Panel8.TabIndex = 208
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel1)
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Location = New System.Drawing.Point(34, 115)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(832, 815)
        Me.Panel7.TabIndex = 207
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Location = New System.Drawing.Point(-34, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 828)
        Me.Panel1.TabIndex = 203
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(40, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(484, 792)
        Me.RichTextBox1.TabIndex = 203
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.ZoomFactor = 4.0!
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.Controls.Add(Me.TransType)
        Me.Panel2.Controls.Add(Me.utclote1)
        Me.Panel2.Controls.Add(Me.utc1)
        Me.Panel2.Controls.Add(Me.PRINTMODE1)
        Me.Panel2.Controls.Add(Me.Lot1Label)
        Me.Panel2.Controls.Add(Me.Quebec_DateLOT)
        Me.Panel2.Controls.Add(Me.Quebec_NoLot)
        Me.Panel2.Controls.Add(Me.ULTIMOVUELTO)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Quebec_IDAPPRL)
        Me.Panel2.Controls.Add(Me.Quebec_NoTrans)
        Me.Panel2.Controls.Add(Me.Quebec_Date)
        Me.Panel2.Controls.Add(Me.QRPicture)
        Me.Panel2.Location = New System.Drawing.Point(509, -29)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(307, 831)
        Me.Panel2.TabIndex = 201
        '
        'TransType
        '
        Me.TransType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TransType.BackColor = System.Drawing.Color.Transparent
        Me.TransType.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransType.ForeColor = System.Drawing.Color.White
        Me.TransType.Location = New System.Drawing.Point(4, 140)
        Me.TransType.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TransType.Name = "TransType"
        Me.TransType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TransType.Size = New System.Drawing.Size(301, 41)
        Me.TransType.TabIndex = 213
        Me.TransType.Text = "PAIEMENT REÇU"
        Me.TransType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'utclote1
        '
        Me.utclote1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.utclote1.BackColor = System.Drawing.Color.Transparent
        Me.utclote1.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utclote1.ForeColor = System.Drawing.Color.White
        Me.utclote1.Location = New System.Drawing.Point(0, 797)
        Me.utclote1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.utclote1.Name = "utclote1"
        Me.utclote1.Size = New System.Drawing.Size(301, 21)
        Me.utclote1.TabIndex = 212
        Me.utclote1.Text = "UTC"
        Me.utclote1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'utc1
        '
        Me.utc1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.utc1.BackColor = System.Drawing.Color.Transparent
        Me.utc1.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utc1.ForeColor = System.Drawing.Color.White
        Me.utc1.Location = New System.Drawing.Point(2, 555)
        Me.utc1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.utc1.Name = "utc1"
        Me.utc1.Size = New System.Drawing.Size(301, 21)
        Me.utc1.TabIndex = 211
        Me.utc1.Text = "UTC"
        Me.utc1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PRINTMODE1
        '
        Me.PRINTMODE1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PRINTMODE1.BackColor = System.Drawing.Color.Transparent
        Me.PRINTMODE1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRINTMODE1.ForeColor = System.Drawing.Color.White
        Me.PRINTMODE1.Location = New System.Drawing.Point(6, 39)
        Me.PRINTMODE1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.PRINTMODE1.Name = "PRINTMODE1"
        Me.PRINTMODE1.Size = New System.Drawing.Size(301, 41)
        Me.PRINTMODE1.TabIndex = 210
        Me.PRINTMODE1.Text = "PTR"
        Me.PRINTMODE1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lot1Label
        '
        Me.Lot1Label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lot1Label.BackColor = System.Drawing.Color.Transparent
        Me.Lot1Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lot1Label.ForeColor = System.Drawing.Color.White
        Me.Lot1Label.Location = New System.Drawing.Point(2, 695)
        Me.Lot1Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lot1Label.Name = "Lot1Label"
        Me.Lot1Label.Size = New System.Drawing.Size(301, 36)
        Me.Lot1Label.TabIndex = 209
        Me.Lot1Label.Text = "Lot Transmition"
        Me.Lot1Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_DateLOT
        '
        Me.Quebec_DateLOT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_DateLOT.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_DateLOT.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_DateLOT.ForeColor = System.Drawing.Color.White
        Me.Quebec_DateLOT.Location = New System.Drawing.Point(2, 767)
        Me.Quebec_DateLOT.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_DateLOT.Name = "Quebec_DateLOT"
        Me.Quebec_DateLOT.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_DateLOT.TabIndex = 208
        Me.Quebec_DateLOT.Text = "2025-01-01 21:01:01"
        Me.Quebec_DateLOT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_NoLot
        '
        Me.Quebec_NoLot.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_NoLot.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoLot.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_NoLot.ForeColor = System.Drawing.Color.Lime
        Me.Quebec_NoLot.Location = New System.Drawing.Point(2, 734)
        Me.Quebec_NoLot.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoLot.Name = "Quebec_NoLot"
        Me.Quebec_NoLot.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_NoLot.TabIndex = 207
        Me.Quebec_NoLot.Text = "0000-0000-0000-0000"
        Me.Quebec_NoLot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ULTIMOVUELTO
        '
        Me.ULTIMOVUELTO.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ULTIMOVUELTO.BackColor = System.Drawing.Color.Transparent
        Me.ULTIMOVUELTO.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ULTIMOVUELTO.ForeColor = System.Drawing.Color.White
        Me.ULTIMOVUELTO.Location = New System.Drawing.Point(6, 101)
        Me.ULTIMOVUELTO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ULTIMOVUELTO.Name = "ULTIMOVUELTO"
        Me.ULTIMOVUELTO.Size = New System.Drawing.Size(301, 36)
        Me.ULTIMOVUELTO.TabIndex = 206
        Me.ULTIMOVUELTO.Text = "Revenue Quebec QR"
        Me.ULTIMOVUELTO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 181)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(301, 41)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = "PAIEMENT REÇU"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_IDAPPRL
        '
        Me.Quebec_IDAPPRL.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_IDAPPRL.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_IDAPPRL.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_IDAPPRL.ForeColor = System.Drawing.Color.White
        Me.Quebec_IDAPPRL.Location = New System.Drawing.Point(5, 664)
        Me.Quebec_IDAPPRL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_IDAPPRL.Name = "Quebec_IDAPPRL"
        Me.Quebec_IDAPPRL.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_IDAPPRL.TabIndex = 204
        Me.Quebec_IDAPPRL.Text = "1234-1234-1234"
        Me.Quebec_IDAPPRL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_NoTrans
        '
        Me.Quebec_NoTrans.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_NoTrans.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoTrans.Font = New System.Drawing.Font("Lucida Console", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_NoTrans.ForeColor = System.Drawing.Color.Lime
        Me.Quebec_NoTrans.Location = New System.Drawing.Point(6, 611)
        Me.Quebec_NoTrans.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoTrans.Name = "Quebec_NoTrans"
        Me.Quebec_NoTrans.Size = New System.Drawing.Size(301, 34)
        Me.Quebec_NoTrans.TabIndex = 203
        Me.Quebec_NoTrans.Text = "0000-0000-0000-0000"
        Me.Quebec_NoTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_Date
        '
        Me.Quebec_Date.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_Date.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_Date.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_Date.ForeColor = System.Drawing.Color.White
        Me.Quebec_Date.Location = New System.Drawing.Point(6, 532)
        Me.Quebec_Date.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_Date.Name = "Quebec_Date"
        Me.Quebec_Date.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_Date.TabIndex = 202
        Me.Quebec_Date.Text = "2025-01-01 21:01:01"
        Me.Quebec_Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QRPicture
        '
        Me.QRPicture.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.QRPicture.Location = New System.Drawing.Point(6, 224)
        Me.QRPicture.Name = "QRPicture"
        Me.QRPicture.Size = New System.Drawing.Size(300, 285)
        Me.QRPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.QRPicture.TabIndex = 201
        Me.QRPicture.TabStop = False
        '
        'PanelNewBill
        '
        Me.PanelNewBill.Controls.Add(Me.Label2)
        Me.PanelNewBill.Controls.Add(Me.Panel4)
        Me.PanelNewBill.Controls.Add(Me.Panel5)
        Me.PanelNewBill.Location = New System.Drawing.Point(949, 40)
        Me.PanelNewBill.Name = "PanelNewBill"
        Me.PanelNewBill.Size = New System.Drawing.Size(882, 890)
        Me.PanelNewBill.TabIndex = 206
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(285, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(301, 41)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Facture associée"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.TextREcibo2)
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Location = New System.Drawing.Point(-10, 53)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(527, 837)
        Me.Panel4.TabIndex = 205
        '
        'TextREcibo2
        '
        Me.TextREcibo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TextREcibo2.BackColor = System.Drawing.Color.White
        Me.TextREcibo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextREcibo2.Location = New System.Drawing.Point(13, 3)
        Me.TextREcibo2.Name = "TextREcibo2"
        Me.TextREcibo2.Size = New System.Drawing.Size(506, 807)
        Me.TextREcibo2.TabIndex = 203
        Me.TextREcibo2.Text = ""
        Me.TextREcibo2.ZoomFactor = 4.0!
        '
        'Panel9
        '
        Me.Panel9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.PictureBox1)
        Me.Panel9.Location = New System.Drawing.Point(567, -1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(324, 824)
        Me.Panel9.TabIndex = 204
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(10, 789)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(301, 21)
        Me.Label5.TabIndex = 213
        Me.Label5.Text = "UTC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(10, 552)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(301, 21)
        Me.Label8.TabIndex = 212
        Me.Label8.Text = "UTC"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(10, 34)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(301, 41)
        Me.Label9.TabIndex = 211
        Me.Label9.Text = "PTR"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(10, 690)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(301, 36)
        Me.Label10.TabIndex = 209
        Me.Label10.Text = "Lot Transmition"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(10, 762)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(301, 21)
        Me.Label11.TabIndex = 208
        Me.Label11.Text = "2025-01-01 21:01:01"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Lime
        Me.Label12.Location = New System.Drawing.Point(10, 729)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(301, 21)
        Me.Label12.TabIndex = 207
        Me.Label12.Text = "0000-0000-0000-0000"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(15, 117)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(301, 36)
        Me.Label13.TabIndex = 206
        Me.Label13.Text = "Revenue Quebec QR"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(15, 154)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label14.Size = New System.Drawing.Size(301, 41)
        Me.Label14.TabIndex = 205
        Me.Label14.Text = "PAIEMENT REÇU"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(11, 660)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(301, 21)
        Me.Label15.TabIndex = 204
        Me.Label15.Text = "1234-1234-1234"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Lucida Console", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Lime
        Me.Label16.Location = New System.Drawing.Point(21, 614)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(301, 34)
        Me.Label16.TabIndex = 203
        Me.Label16.Text = "0000-0000-0000-0000"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(15, 531)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(301, 21)
        Me.Label17.TabIndex = 202
        Me.Label17.Text = "2025-01-01 21:01:01"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.Location = New System.Drawing.Point(15, 210)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 285)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 201
        Me.PictureBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel5.Controls.Add(Me.TransType2)
        Me.Panel5.Controls.Add(Me.utclote2)
        Me.Panel5.Controls.Add(Me.utc2)
        Me.Panel5.Controls.Add(Me.PRINTMODE2)
        Me.Panel5.Controls.Add(Me.Lot2Label)
        Me.Panel5.Controls.Add(Me.Quebec_DateLOT2)
        Me.Panel5.Controls.Add(Me.Quebec_NoLot2)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Quebec_IDAPPRL2)
        Me.Panel5.Controls.Add(Me.Quebec_NoTrans2)
        Me.Panel5.Controls.Add(Me.Quebec_Date2)
        Me.Panel5.Controls.Add(Me.QRPicture2)
        Me.Panel5.Location = New System.Drawing.Point(545, 51)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(324, 824)
        Me.Panel5.TabIndex = 204
        '
        'TransType2
        '
        Me.TransType2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TransType2.BackColor = System.Drawing.Color.Transparent
        Me.TransType2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransType2.ForeColor = System.Drawing.Color.White
        Me.TransType2.Location = New System.Drawing.Point(12, 123)
        Me.TransType2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TransType2.Name = "TransType2"
        Me.TransType2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TransType2.Size = New System.Drawing.Size(301, 41)
        Me.TransType2.TabIndex = 214
        Me.TransType2.Text = "PAIEMENT REÇU"
        Me.TransType2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'utclote2
        '
        Me.utclote2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.utclote2.BackColor = System.Drawing.Color.Transparent
        Me.utclote2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utclote2.ForeColor = System.Drawing.Color.White
        Me.utclote2.Location = New System.Drawing.Point(10, 789)
        Me.utclote2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.utclote2.Name = "utclote2"
        Me.utclote2.Size = New System.Drawing.Size(301, 21)
        Me.utclote2.TabIndex = 213
        Me.utclote2.Text = "UTC"
        Me.utclote2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'utc2
        '
        Me.utc2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.utc2.BackColor = System.Drawing.Color.Transparent
        Me.utc2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utc2.ForeColor = System.Drawing.Color.White
        Me.utc2.Location = New System.Drawing.Point(10, 552)
        Me.utc2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.utc2.Name = "utc2"
        Me.utc2.Size = New System.Drawing.Size(301, 21)
        Me.utc2.TabIndex = 212
        Me.utc2.Text = "UTC"
        Me.utc2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PRINTMODE2
        '
        Me.PRINTMODE2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PRINTMODE2.BackColor = System.Drawing.Color.Transparent
        Me.PRINTMODE2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRINTMODE2.ForeColor = System.Drawing.Color.White
        Me.PRINTMODE2.Location = New System.Drawing.Point(10, 34)
        Me.PRINTMODE2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.PRINTMODE2.Name = "PRINTMODE2"
        Me.PRINTMODE2.Size = New System.Drawing.Size(301, 41)
        Me.PRINTMODE2.TabIndex = 211
        Me.PRINTMODE2.Text = "PTR"
        Me.PRINTMODE2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lot2Label
        '
        Me.Lot2Label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lot2Label.BackColor = System.Drawing.Color.Transparent
        Me.Lot2Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lot2Label.ForeColor = System.Drawing.Color.White
        Me.Lot2Label.Location = New System.Drawing.Point(10, 690)
        Me.Lot2Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lot2Label.Name = "Lot2Label"
        Me.Lot2Label.Size = New System.Drawing.Size(301, 36)
        Me.Lot2Label.TabIndex = 209
        Me.Lot2Label.Text = "Lot Transmition"
        Me.Lot2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_DateLOT2
        '
        Me.Quebec_DateLOT2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_DateLOT2.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_DateLOT2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_DateLOT2.ForeColor = System.Drawing.Color.White
        Me.Quebec_DateLOT2.Location = New System.Drawing.Point(10, 762)
        Me.Quebec_DateLOT2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_DateLOT2.Name = "Quebec_DateLOT2"
        Me.Quebec_DateLOT2.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_DateLOT2.TabIndex = 208
        Me.Quebec_DateLOT2.Text = "2025-01-01 21:01:01"
        Me.Quebec_DateLOT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_NoLot2
        '
        Me.Quebec_NoLot2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_NoLot2.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoLot2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_NoLot2.ForeColor = System.Drawing.Color.Lime
        Me.Quebec_NoLot2.Location = New System.Drawing.Point(10, 729)
        Me.Quebec_NoLot2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoLot2.Name = "Quebec_NoLot2"
        Me.Quebec_NoLot2.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_NoLot2.TabIndex = 207
        Me.Quebec_NoLot2.Text = "0000-0000-0000-0000"
        Me.Quebec_NoLot2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(15, 87)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(301, 36)
        Me.Label6.TabIndex = 206
        Me.Label6.Text = "Revenue Quebec QR"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(15, 167)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(301, 41)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "PAIEMENT REÇU"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_IDAPPRL2
        '
        Me.Quebec_IDAPPRL2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_IDAPPRL2.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_IDAPPRL2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_IDAPPRL2.ForeColor = System.Drawing.Color.White
        Me.Quebec_IDAPPRL2.Location = New System.Drawing.Point(11, 660)
        Me.Quebec_IDAPPRL2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_IDAPPRL2.Name = "Quebec_IDAPPRL2"
        Me.Quebec_IDAPPRL2.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_IDAPPRL2.TabIndex = 204
        Me.Quebec_IDAPPRL2.Text = "1234-1234-1234"
        Me.Quebec_IDAPPRL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_NoTrans2
        '
        Me.Quebec_NoTrans2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_NoTrans2.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoTrans2.Font = New System.Drawing.Font("Lucida Console", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_NoTrans2.ForeColor = System.Drawing.Color.Lime
        Me.Quebec_NoTrans2.Location = New System.Drawing.Point(21, 614)
        Me.Quebec_NoTrans2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoTrans2.Name = "Quebec_NoTrans2"
        Me.Quebec_NoTrans2.Size = New System.Drawing.Size(301, 34)
        Me.Quebec_NoTrans2.TabIndex = 203
        Me.Quebec_NoTrans2.Text = "0000-0000-0000-0000"
        Me.Quebec_NoTrans2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_Date2
        '
        Me.Quebec_Date2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_Date2.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_Date2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_Date2.ForeColor = System.Drawing.Color.White
        Me.Quebec_Date2.Location = New System.Drawing.Point(15, 531)
        Me.Quebec_Date2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_Date2.Name = "Quebec_Date2"
        Me.Quebec_Date2.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_Date2.TabIndex = 202
        Me.Quebec_Date2.Text = "2025-01-01 21:01:01"
        Me.Quebec_Date2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QRPicture2
        '
        Me.QRPicture2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.QRPicture2.Location = New System.Drawing.Point(15, 210)
        Me.QRPicture2.Name = "QRPicture2"
        Me.QRPicture2.Size = New System.Drawing.Size(300, 285)
        Me.QRPicture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.QRPicture2.TabIndex = 201
        Me.QRPicture2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.ButtonAgregar)
        Me.Panel3.Controls.Add(Me.ButtonMenos1)
        Me.Panel3.Controls.Add(Me.IDPURCHASE)
        Me.Panel3.Location = New System.Drawing.Point(34, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(829, 111)
        Me.Panel3.TabIndex = 202
        '
        'ButtonAgregar
        '
        Me.ButtonAgregar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonAgregar.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonAgregar.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAgregar.BackgroundImage = My.Resources.Resources.PlusIcon
        Me.ButtonAgregar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAgregar.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonAgregar.FocusCuesEnabled = False
        Me.ButtonAgregar.Location = New System.Drawing.Point(680, 8)
        Me.ButtonAgregar.Name = "ButtonAgregar"
        Me.ButtonAgregar.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonAgregar.Size = New System.Drawing.Size(112, 100)
        Me.ButtonAgregar.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonAgregar.TabIndex = 179
        Me.ButtonAgregar.TextColor = System.Drawing.Color.White
        '
        'ButtonMenos1
        '
        Me.ButtonMenos1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonMenos1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonMenos1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMenos1.BackgroundImage = My.Resources.Resources.MinusIcon
        Me.ButtonMenos1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMenos1.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonMenos1.FocusCuesEnabled = False
        Me.ButtonMenos1.Location = New System.Drawing.Point(0, 3)
        Me.ButtonMenos1.Name = "ButtonMenos1"
        Me.ButtonMenos1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonMenos1.Size = New System.Drawing.Size(112, 100)
        Me.ButtonMenos1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonMenos1.TabIndex = 180
        Me.ButtonMenos1.TextColor = System.Drawing.Color.White
        '
        'IDPURCHASE
        '
        Me.IDPURCHASE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IDPURCHASE.BackColor = System.Drawing.Color.White
        Me.IDPURCHASE.Border.BackColor = System.Drawing.Color.White
        Me.IDPURCHASE.Border.BorderBottom = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.IDPURCHASE.Border.BorderLeft = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.IDPURCHASE.Border.BorderRight = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.IDPURCHASE.Border.BorderTop = CType(5, DevComponents.DotNetBar.eStyleBorderType)
        Me.IDPURCHASE.Border.Class = "TextBoxBorder"
        Me.IDPURCHASE.Border.CornerDiameter = 15
        Me.IDPURCHASE.Border.CornerType = CType(2, DevComponents.DotNetBar.eCornerType)
        Me.IDPURCHASE.DisabledBackColor = System.Drawing.Color.White
        Me.IDPURCHASE.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Bold)
        Me.IDPURCHASE.ForeColor = System.Drawing.Color.Black
        Me.IDPURCHASE.Location = New System.Drawing.Point(306, 30)
        Me.IDPURCHASE.Name = "IDPURCHASE"
        Me.IDPURCHASE.PreventEnterBeep = True
        Me.IDPURCHASE.Size = New System.Drawing.Size(303, 36)
        Me.IDPURCHASE.TabIndex = 152
        Me.IDPURCHASE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IDPURCHASE.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1776, 1064)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 186
        Me.PictureBox3.TabStop = False
        '
        'ButtonCopieMerchant
        '
        Me.ButtonCopieMerchant.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonCopieMerchant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonCopieMerchant.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCopieMerchant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonCopieMerchant.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonCopieMerchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCopieMerchant.Location = New System.Drawing.Point(430, 1075)
        Me.ButtonCopieMerchant.Name = "ButtonCopieMerchant"
        Me.ButtonCopieMerchant.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonCopieMerchant.Size = New System.Drawing.Size(242, 77)
        Me.ButtonCopieMerchant.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonCopieMerchant.TabIndex = 153
        Me.ButtonCopieMerchant.Tag = "Merchant Copy"
        Me.ButtonCopieMerchant.Text = "COPIE DU COMMERÇANT"
        Me.ButtonCopieMerchant.TextColor = System.Drawing.Color.White
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.ImageFixedSize = New System.Drawing.Size(100, 100)
        Me.ButtonX1.Location = New System.Drawing.Point(37, 1064)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(100, 100)
        Me.ButtonX1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'DiaReciboFind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1920, 1200)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1920, 1200)
        Me.MinimizeBox = False
        Me.Name = "DiaReciboFind"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNewBill.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.QRPicture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IDPURCHASE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonCopieMerchant As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonMenos1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Quebec_IDAPPRL As Label
    Friend WithEvents Quebec_NoTrans As Label
    Friend WithEvents Quebec_Date As Label
    Friend WithEvents QRPicture As PictureBox
    Friend WithEvents ULTIMOVUELTO As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Quebec_NoLot As Label
    Friend WithEvents Lot1Label As Label
    Friend WithEvents Quebec_DateLOT As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TextREcibo2 As RichTextBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Lot2Label As Label
    Friend WithEvents Quebec_DateLOT2 As Label
    Friend WithEvents Quebec_NoLot2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Quebec_IDAPPRL2 As Label
    Friend WithEvents Quebec_NoTrans2 As Label
    Friend WithEvents Quebec_Date2 As Label
    Friend WithEvents QRPicture2 As PictureBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PanelNewBill As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents REproButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CreditButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PRINTMODE1 As Label
    Friend WithEvents PRINTMODE2 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents REFUND_PARTIAL As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CHANGETYPEPAYMENT_BUTTON As DevComponents.DotNetBar.ButtonX
    Friend WithEvents utc1 As Label
    Friend WithEvents utc2 As Label
    Friend WithEvents utclote1 As Label
    Friend WithEvents utclote2 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TransType As Label
    Friend WithEvents TransType2 As Label
    Friend WithEvents ButtonAgregar As DevComponents.DotNetBar.ButtonX
End Class
