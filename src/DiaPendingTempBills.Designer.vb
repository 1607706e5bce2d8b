<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPendingTempBills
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Quebec_IDAPPRL = New System.Windows.Forms.Label()
        Me.Quebec_NoTrans = New System.Windows.Forms.Label()
        Me.Quebec_Date = New System.Windows.Forms.Label()
        Me.ULTIMOVUELTO = New System.Windows.Forms.Label()
        Me.QRPicture = New System.Windows.Forms.PictureBox()
        Me.TotalRounded = New System.Windows.Forms.Label()
        Me.Progreso = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelEx1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Black
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.Panel2)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Quebec_IDAPPRL)
        Me.PanelEx1.Controls.Add(Me.Quebec_NoTrans)
        Me.PanelEx1.Controls.Add(Me.Quebec_Date)
        Me.PanelEx1.Controls.Add(Me.ULTIMOVUELTO)
        Me.PanelEx1.Controls.Add(Me.QRPicture)
        Me.PanelEx1.Controls.Add(Me.TotalRounded)
        Me.PanelEx1.Controls.Add(Me.Progreso)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(19, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1607, 866)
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.RichTextBox1)
        Me.Panel2.Location = New System.Drawing.Point(703, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 703)
        Me.Panel2.TabIndex = 209
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(505, 700)
        Me.RichTextBox1.TabIndex = 203
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.ZoomFactor = 4.0!
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1278, 160)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(301, 36)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "PAIEMENT REÇU"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_IDAPPRL
        '
        Me.Quebec_IDAPPRL.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_IDAPPRL.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_IDAPPRL.ForeColor = System.Drawing.Color.White
        Me.Quebec_IDAPPRL.Location = New System.Drawing.Point(1278, 592)
        Me.Quebec_IDAPPRL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_IDAPPRL.Name = "Quebec_IDAPPRL"
        Me.Quebec_IDAPPRL.Size = New System.Drawing.Size(301, 36)
        Me.Quebec_IDAPPRL.TabIndex = 207
        Me.Quebec_IDAPPRL.Text = "1234-1234-1234"
        Me.Quebec_IDAPPRL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_NoTrans
        '
        Me.Quebec_NoTrans.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_NoTrans.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_NoTrans.ForeColor = System.Drawing.Color.White
        Me.Quebec_NoTrans.Location = New System.Drawing.Point(1278, 552)
        Me.Quebec_NoTrans.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_NoTrans.Name = "Quebec_NoTrans"
        Me.Quebec_NoTrans.Size = New System.Drawing.Size(301, 36)
        Me.Quebec_NoTrans.TabIndex = 206
        Me.Quebec_NoTrans.Text = "0000-0000-0000-0000"
        Me.Quebec_NoTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Quebec_Date
        '
        Me.Quebec_Date.BackColor = System.Drawing.Color.Transparent
        Me.Quebec_Date.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quebec_Date.ForeColor = System.Drawing.Color.White
        Me.Quebec_Date.Location = New System.Drawing.Point(1278, 509)
        Me.Quebec_Date.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Quebec_Date.Name = "Quebec_Date"
        Me.Quebec_Date.Size = New System.Drawing.Size(301, 36)
        Me.Quebec_Date.TabIndex = 205
        Me.Quebec_Date.Text = "2025-01-01 21:01:01"
        Me.Quebec_Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ULTIMOVUELTO
        '
        Me.ULTIMOVUELTO.BackColor = System.Drawing.Color.Transparent
        Me.ULTIMOVUELTO.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ULTIMOVUELTO.ForeColor = System.Drawing.Color.White
        Me.ULTIMOVUELTO.Location = New System.Drawing.Point(1278, 109)
        Me.ULTIMOVUELTO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ULTIMOVUELTO.Name = "ULTIMOVUELTO"
        Me.ULTIMOVUELTO.Size = New System.Drawing.Size(301, 36)
        Me.ULTIMOVUELTO.TabIndex = 204
        Me.ULTIMOVUELTO.Text = "Revenue Quebec QR"
        Me.ULTIMOVUELTO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QRPicture
        '
        Me.QRPicture.Location = New System.Drawing.Point(1278, 201)
        Me.QRPicture.Name = "QRPicture"
        Me.QRPicture.Size = New System.Drawing.Size(300, 300)
        Me.QRPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.QRPicture.TabIndex = 203
        Me.QRPicture.TabStop = False
        '
        'TotalRounded
        '
        Me.TotalRounded.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TotalRounded.AutoSize = True
        Me.TotalRounded.BackColor = System.Drawing.Color.Transparent
        Me.TotalRounded.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TotalRounded.ForeColor = System.Drawing.Color.White
        Me.TotalRounded.Location = New System.Drawing.Point(136, 22)
        Me.TotalRounded.Name = "TotalRounded"
        Me.TotalRounded.Size = New System.Drawing.Size(420, 24)
        Me.TotalRounded.TabIndex = 202
        Me.TotalRounded.Text = "Pending Bills To Send To Revenue Quebec"
        '
        'Progreso
        '
        Me.Progreso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Progreso.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Progreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Progreso.ForeColor = System.Drawing.Color.White
        Me.Progreso.Location = New System.Drawing.Point(10, 674)
        Me.Progreso.Name = "Progreso"
        Me.Progreso.Size = New System.Drawing.Size(687, 66)
        Me.Progreso.TabIndex = 201
        Me.Progreso.TextVisible = True
        Me.Progreso.UseWaitCursor = True
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Image = My.Resources.Resources.PrinterIcon
        Me.ButtonX3.Location = New System.Drawing.Point(747, 781)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX3.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX3.TabIndex = 153
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(605, 781)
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
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(861, 781)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX2.TabIndex = 53
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Location = New System.Drawing.Point(29, 84)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(687, 566)
        Me.Panel1.TabIndex = 203
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(663, 541)
        Me.DataGridView1.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1492, 746)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 210
        Me.PictureBox3.TabStop = False
        '
        'DiaPendingTempBills
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1643, 890)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaPendingTempBills"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Billing"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.QRPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents DataGridView1 As Windows.Forms.DataGridView
    Friend WithEvents Progreso As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents TotalRounded As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents Quebec_IDAPPRL As Windows.Forms.Label
    Friend WithEvents Quebec_NoTrans As Windows.Forms.Label
    Friend WithEvents Quebec_Date As Windows.Forms.Label
    Friend WithEvents ULTIMOVUELTO As Windows.Forms.Label
    Friend WithEvents QRPicture As Windows.Forms.PictureBox
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents RichTextBox1 As Windows.Forms.RichTextBox
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
End Class
