<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaUserReport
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
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.REFUND_PARTIAL = New DevComponents.DotNetBar.ButtonX()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PRINTMODE1 = New System.Windows.Forms.Label()
        Me.ULTIMOVUELTO = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Quebec_IDAPPRL = New System.Windows.Forms.Label()
        Me.Quebec_NoTrans = New System.Windows.Forms.Label()
        Me.Quebec_Date = New System.Windows.Forms.Label()
        Me.QRPicture = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ComboBox1)
        Me.PanelEx1.Controls.Add(Me.Panel4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.REFUND_PARTIAL)
        Me.PanelEx1.Controls.Add(Me.Panel8)
        Me.PanelEx1.Controls.Add(Me.Panel7)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1896, 1046)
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
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Image = My.Resources.Resources.PrinterIcon
        Me.ButtonX3.Location = New System.Drawing.Point(1148, 956)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX3.TabIndex = 217
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(320, 979)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(252, 39)
        Me.ComboBox1.TabIndex = 216
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DataGridView1)
        Me.Panel4.Location = New System.Drawing.Point(34, 69)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(806, 831)
        Me.Panel4.TabIndex = 215
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(15, 28)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(774, 800)
        Me.DataGridView1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(289, 938)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(301, 31)
        Me.Label3.TabIndex = 212
        Me.Label3.Text = "Ans"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'REFUND_PARTIAL
        '
        Me.REFUND_PARTIAL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.REFUND_PARTIAL.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.REFUND_PARTIAL.BackColor = System.Drawing.Color.Transparent
        Me.REFUND_PARTIAL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.REFUND_PARTIAL.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.REFUND_PARTIAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REFUND_PARTIAL.Location = New System.Drawing.Point(623, 956)
        Me.REFUND_PARTIAL.Name = "REFUND_PARTIAL"
        Me.REFUND_PARTIAL.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.REFUND_PARTIAL.Size = New System.Drawing.Size(200, 77)
        Me.REFUND_PARTIAL.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.REFUND_PARTIAL.TabIndex = 211
        Me.REFUND_PARTIAL.Tag = ""
        Me.REFUND_PARTIAL.Text = "PRODUIRE LE RAPPORT"
        Me.REFUND_PARTIAL.TextColor = System.Drawing.Color.White
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Location = New System.Drawing.Point(872, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(10, 1009)
        Me.Panel8.TabIndex = 208
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel1)
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Location = New System.Drawing.Point(898, 65)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(832, 852)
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
        Me.Panel2.Controls.Add(Me.PRINTMODE1)
        Me.Panel2.Controls.Add(Me.ULTIMOVUELTO)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Quebec_IDAPPRL)
        Me.Panel2.Controls.Add(Me.Quebec_NoTrans)
        Me.Panel2.Controls.Add(Me.Quebec_Date)
        Me.Panel2.Controls.Add(Me.QRPicture)
        Me.Panel2.Location = New System.Drawing.Point(509, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(307, 831)
        Me.Panel2.TabIndex = 201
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
        Me.PRINTMODE1.Text = "RUT"
        Me.PRINTMODE1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ULTIMOVUELTO
        '
        Me.ULTIMOVUELTO.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ULTIMOVUELTO.BackColor = System.Drawing.Color.Transparent
        Me.ULTIMOVUELTO.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ULTIMOVUELTO.ForeColor = System.Drawing.Color.White
        Me.ULTIMOVUELTO.Location = New System.Drawing.Point(2, 80)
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
        Me.Label1.Location = New System.Drawing.Point(6, 139)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(301, 70)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = "RAPPORT DE L’UTILISATEUR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_IDAPPRL
        '
        Me.Quebec_IDAPPRL.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Quebec_IDAPPRL.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_IDAPPRL.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_IDAPPRL.ForeColor = System.Drawing.Color.White
        Me.Quebec_IDAPPRL.Location = New System.Drawing.Point(5, 615)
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
        Me.Quebec_NoTrans.Location = New System.Drawing.Point(6, 565)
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
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1771, 932)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 186
        Me.PictureBox3.TabStop = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(49, 948)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(1593, 950)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'DiaUserReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1920, 1080)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(4000, 1080)
        Me.MinimizeBox = False
        Me.Name = "DiaUserReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UserReport"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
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
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents PRINTMODE1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents REFUND_PARTIAL As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ComboBox1 As ComboBox
    Private WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
End Class
