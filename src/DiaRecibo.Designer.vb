<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaRecibo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DiaRecibo))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Order = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Quebec_DateLOT = New System.Windows.Forms.Label()
        Me.Quebec_NoLot = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Quebec_IDAPPRL = New System.Windows.Forms.Label()
        Me.Quebec_NoTrans = New System.Windows.Forms.Label()
        Me.Quebec_Date = New System.Windows.Forms.Label()
        Me.ULTIMOVUELTO = New System.Windows.Forms.Label()
        Me.QRPicture = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDocument1
        '
        '
        'Order
        '
        Me.Order.AutoSize = True
        Me.Order.BackColor = System.Drawing.Color.Transparent
        Me.Order.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Order.ForeColor = System.Drawing.Color.White
        Me.Order.Location = New System.Drawing.Point(415, 17)
        Me.Order.Name = "Order"
        Me.Order.Size = New System.Drawing.Size(60, 19)
        Me.Order.TabIndex = 107
        Me.Order.Text = "Label4"
        Me.Order.UseWaitCursor = True
        Me.Order.Visible = False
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
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueTint
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Quebec_DateLOT)
        Me.PanelEx1.Controls.Add(Me.Quebec_NoLot)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Quebec_IDAPPRL)
        Me.PanelEx1.Controls.Add(Me.Quebec_NoTrans)
        Me.PanelEx1.Controls.Add(Me.Quebec_Date)
        Me.PanelEx1.Controls.Add(Me.ULTIMOVUELTO)
        Me.PanelEx1.Controls.Add(Me.QRPicture)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.Order)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(5, 3)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1483, 996)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 112
        Me.PanelEx1.UseWaitCursor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(873, 700)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(301, 36)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Lot Transmition"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.UseWaitCursor = True
        '
        'Quebec_DateLOT
        '
        Me.Quebec_DateLOT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_DateLOT.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_DateLOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Quebec_DateLOT.ForeColor = System.Drawing.Color.White
        Me.Quebec_DateLOT.Location = New System.Drawing.Point(873, 825)
        Me.Quebec_DateLOT.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_DateLOT.Name = "Quebec_DateLOT"
        Me.Quebec_DateLOT.Size = New System.Drawing.Size(301, 21)
        Me.Quebec_DateLOT.TabIndex = 211
        Me.Quebec_DateLOT.Text = "2025-01-01 21:01:01"
        Me.Quebec_DateLOT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Quebec_DateLOT.UseWaitCursor = True
        '
        'Quebec_NoLot
        '
        Me.Quebec_NoLot.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_NoLot.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Quebec_NoLot.ForeColor = System.Drawing.Color.Lime
        Me.Quebec_NoLot.Location = New System.Drawing.Point(873, 758)
        Me.Quebec_NoLot.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoLot.Name = "Quebec_NoLot"
        Me.Quebec_NoLot.Size = New System.Drawing.Size(301, 28)
        Me.Quebec_NoLot.TabIndex = 210
        Me.Quebec_NoLot.Text = "0000-0000-0000-0000"
        Me.Quebec_NoLot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Quebec_NoLot.UseWaitCursor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Logo)
        Me.Panel1.Controls.Add(Me.ButtonX3)
        Me.Panel1.Location = New System.Drawing.Point(164, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 806)
        Me.Panel1.TabIndex = 204
        Me.Panel1.UseWaitCursor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(19, 135)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(505, 665)
        Me.RichTextBox1.TabIndex = 203
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.UseWaitCursor = True
        Me.RichTextBox1.ZoomFactor = 4.0!
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.White
        Me.Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Logo.Location = New System.Drawing.Point(19, 15)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(452, 100)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Logo.TabIndex = 204
        Me.Logo.TabStop = False
        Me.Logo.UseWaitCursor = True
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Image = My.Resources.Resources.PrinterIcon
        Me.ButtonX3.Location = New System.Drawing.Point(424, 723)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueTint
        Me.ButtonX3.TabIndex = 54
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        Me.ButtonX3.UseWaitCursor = True
        Me.ButtonX3.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(873, 106)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(301, 36)
        Me.Label1.TabIndex = 194
        Me.Label1.Text = "PAIEMENT REÇU"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.UseWaitCursor = True
        '
        'Quebec_IDAPPRL
        '
        Me.Quebec_IDAPPRL.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_IDAPPRL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Quebec_IDAPPRL.ForeColor = System.Drawing.Color.White
        Me.Quebec_IDAPPRL.Location = New System.Drawing.Point(873, 569)
        Me.Quebec_IDAPPRL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_IDAPPRL.Name = "Quebec_IDAPPRL"
        Me.Quebec_IDAPPRL.Size = New System.Drawing.Size(301, 36)
        Me.Quebec_IDAPPRL.TabIndex = 193
        Me.Quebec_IDAPPRL.Text = "1234-1234-1234"
        Me.Quebec_IDAPPRL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Quebec_IDAPPRL.UseWaitCursor = True
        '
        'Quebec_NoTrans
        '
        Me.Quebec_NoTrans.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Quebec_NoTrans.ForeColor = System.Drawing.Color.Lime
        Me.Quebec_NoTrans.Location = New System.Drawing.Point(873, 520)
        Me.Quebec_NoTrans.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoTrans.Name = "Quebec_NoTrans"
        Me.Quebec_NoTrans.Size = New System.Drawing.Size(301, 36)
        Me.Quebec_NoTrans.TabIndex = 192
        Me.Quebec_NoTrans.Text = "0000-0000-0000-0000"
        Me.Quebec_NoTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Quebec_NoTrans.UseWaitCursor = True
        '
        'Quebec_Date
        '
        Me.Quebec_Date.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Quebec_Date.ForeColor = System.Drawing.Color.White
        Me.Quebec_Date.Location = New System.Drawing.Point(873, 465)
        Me.Quebec_Date.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_Date.Name = "Quebec_Date"
        Me.Quebec_Date.Size = New System.Drawing.Size(301, 36)
        Me.Quebec_Date.TabIndex = 191
        Me.Quebec_Date.Text = "2025-01-01 21:01:01"
        Me.Quebec_Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Quebec_Date.UseWaitCursor = True
        '
        'ULTIMOVUELTO
        '
        Me.ULTIMOVUELTO.BackColor = System.Drawing.Color.Transparent
        Me.ULTIMOVUELTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ULTIMOVUELTO.ForeColor = System.Drawing.Color.White
        Me.ULTIMOVUELTO.Location = New System.Drawing.Point(873, 40)
        Me.ULTIMOVUELTO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ULTIMOVUELTO.Name = "ULTIMOVUELTO"
        Me.ULTIMOVUELTO.Size = New System.Drawing.Size(301, 36)
        Me.ULTIMOVUELTO.TabIndex = 190
        Me.ULTIMOVUELTO.Text = "Revenue Quebec QR"
        Me.ULTIMOVUELTO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ULTIMOVUELTO.UseWaitCursor = True
        '
        'QRPicture
        '
        Me.QRPicture.Location = New System.Drawing.Point(873, 147)
        Me.QRPicture.Name = "QRPicture"
        Me.QRPicture.Size = New System.Drawing.Size(300, 300)
        Me.QRPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.QRPicture.TabIndex = 189
        Me.QRPicture.TabStop = False
        Me.QRPicture.UseWaitCursor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1361, 875)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 186
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.UseWaitCursor = True
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImage = My.Resources.Resources.Delete_01
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Location = New System.Drawing.Point(465, 882)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(100, 100)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueTint
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        Me.ButtonX1.UseWaitCursor = True
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImage = My.Resources.Resources.Tick_02
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Location = New System.Drawing.Point(855, 884)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(100, 100)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010BlueTint
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        Me.ButtonX2.UseWaitCursor = True
        '
        'DiaRecibo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1500, 1000)
        Me.Controls.Add(Me.PanelEx1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaRecibo"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Billing"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.UseWaitCursor = True
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintDocument1 As Drawing.Printing.PrintDocument
    Friend WithEvents Order As Label
    Friend WithEvents Timer1 As Timer
    Private WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Private WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Private WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Private WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents ULTIMOVUELTO As Label
    Friend WithEvents QRPicture As PictureBox
    Friend WithEvents Quebec_IDAPPRL As Label
    Friend WithEvents Quebec_NoTrans As Label
    Friend WithEvents Quebec_Date As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Logo As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Quebec_DateLOT As Label
    Friend WithEvents Quebec_NoLot As Label
End Class
