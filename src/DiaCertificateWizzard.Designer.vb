<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaCertificateWizzard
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.idapprl = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.revenue_versi_text = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.revenue_versiparn_text = New System.Windows.Forms.TextBox()
        Me.revenue_codauth_text = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.revenue_idversi_text = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.label_revenue_idpartn = New System.Windows.Forms.Label()
        Me.revenue_idsev_text = New System.Windows.Forms.TextBox()
        Me.revenue_idpartn_text = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextMandataryIdNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextApprlInit = New System.Windows.Forms.TextBox()
        Me.TextKeyPairName = New System.Windows.Forms.TextBox()
        Me.Certificates = New System.Windows.Forms.TabPage()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CertiIssuebyWEBSRM = New System.Windows.Forms.Label()
        Me.CertiSubjectWEBSRM = New System.Windows.Forms.Label()
        Me.CertiValiduntilWEBSRM = New System.Windows.Forms.Label()
        Me.CertiValidFromWEBSRM = New System.Windows.Forms.Label()
        Me.DataGridview1 = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Validto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ButtonDeleteUSerX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonCreateUSerX8 = New DevComponents.DotNetBar.ButtonX()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Certificates.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.Controls.Add(Me.ButtonX6)
        Me.PanelEx1.Controls.Add(Me.ButtonX7)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(10, 10)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1345, 745)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 130
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.Certificates)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(24, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1304, 511)
        Me.TabControl1.TabIndex = 187
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Black
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.idapprl)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.revenue_versi_text)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.revenue_versiparn_text)
        Me.TabPage1.Controls.Add(Me.revenue_codauth_text)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.revenue_idversi_text)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.label_revenue_idpartn)
        Me.TabPage1.Controls.Add(Me.revenue_idsev_text)
        Me.TabPage1.Controls.Add(Me.revenue_idpartn_text)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextMandataryIdNumber)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextApprlInit)
        Me.TabPage1.Controls.Add(Me.TextKeyPairName)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 33)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1296, 474)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Paramètres"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(712, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 22)
        Me.Label10.TabIndex = 142
        Me.Label10.Text = "IdAppRL"
        '
        'idapprl
        '
        Me.idapprl.Enabled = False
        Me.idapprl.Location = New System.Drawing.Point(925, 127)
        Me.idapprl.Name = "idapprl"
        Me.idapprl.Size = New System.Drawing.Size(356, 32)
        Me.idapprl.TabIndex = 141
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(712, 363)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 22)
        Me.Label7.TabIndex = 140
        Me.Label7.Text = "versi"
        '
        'revenue_versi_text
        '
        Me.revenue_versi_text.Enabled = False
        Me.revenue_versi_text.Location = New System.Drawing.Point(925, 363)
        Me.revenue_versi_text.Name = "revenue_versi_text"
        Me.revenue_versi_text.Size = New System.Drawing.Size(356, 32)
        Me.revenue_versi_text.TabIndex = 139
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(712, 421)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 22)
        Me.Label8.TabIndex = 138
        Me.Label8.Text = "versiparn"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(712, 314)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 22)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "codauth"
        '
        'revenue_versiparn_text
        '
        Me.revenue_versiparn_text.Enabled = False
        Me.revenue_versiparn_text.Location = New System.Drawing.Point(925, 411)
        Me.revenue_versiparn_text.Name = "revenue_versiparn_text"
        Me.revenue_versiparn_text.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.revenue_versiparn_text.Size = New System.Drawing.Size(356, 32)
        Me.revenue_versiparn_text.TabIndex = 136
        Me.revenue_versiparn_text.TabStop = False
        '
        'revenue_codauth_text
        '
        Me.revenue_codauth_text.Enabled = False
        Me.revenue_codauth_text.Location = New System.Drawing.Point(925, 314)
        Me.revenue_codauth_text.Name = "revenue_codauth_text"
        Me.revenue_codauth_text.Size = New System.Drawing.Size(356, 32)
        Me.revenue_codauth_text.TabIndex = 135
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(712, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 22)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "idversi"
        '
        'revenue_idversi_text
        '
        Me.revenue_idversi_text.Enabled = False
        Me.revenue_idversi_text.Location = New System.Drawing.Point(925, 214)
        Me.revenue_idversi_text.Name = "revenue_idversi_text"
        Me.revenue_idversi_text.Size = New System.Drawing.Size(356, 32)
        Me.revenue_idversi_text.TabIndex = 133
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(712, 272)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 22)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "idsev"
        '
        'label_revenue_idpartn
        '
        Me.label_revenue_idpartn.AutoSize = True
        Me.label_revenue_idpartn.BackColor = System.Drawing.Color.Transparent
        Me.label_revenue_idpartn.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.label_revenue_idpartn.ForeColor = System.Drawing.Color.White
        Me.label_revenue_idpartn.Location = New System.Drawing.Point(712, 165)
        Me.label_revenue_idpartn.Name = "label_revenue_idpartn"
        Me.label_revenue_idpartn.Size = New System.Drawing.Size(76, 22)
        Me.label_revenue_idpartn.TabIndex = 131
        Me.label_revenue_idpartn.Text = "idpartn"
        '
        'revenue_idsev_text
        '
        Me.revenue_idsev_text.Enabled = False
        Me.revenue_idsev_text.Location = New System.Drawing.Point(925, 262)
        Me.revenue_idsev_text.Name = "revenue_idsev_text"
        Me.revenue_idsev_text.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.revenue_idsev_text.Size = New System.Drawing.Size(356, 32)
        Me.revenue_idsev_text.TabIndex = 130
        Me.revenue_idsev_text.TabStop = False
        '
        'revenue_idpartn_text
        '
        Me.revenue_idpartn_text.Enabled = False
        Me.revenue_idpartn_text.Location = New System.Drawing.Point(925, 165)
        Me.revenue_idpartn_text.Name = "revenue_idpartn_text"
        Me.revenue_idpartn_text.Size = New System.Drawing.Size(356, 32)
        Me.revenue_idpartn_text.TabIndex = 129
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(641, 22)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "If You need to modify this parameters got to Admin then Mandataries"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(13, 218)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 22)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Mandatary ID Number"
        '
        'TextMandataryIdNumber
        '
        Me.TextMandataryIdNumber.Enabled = False
        Me.TextMandataryIdNumber.Location = New System.Drawing.Point(226, 218)
        Me.TextMandataryIdNumber.Name = "TextMandataryIdNumber"
        Me.TextMandataryIdNumber.Size = New System.Drawing.Size(356, 32)
        Me.TextMandataryIdNumber.TabIndex = 126
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(13, 276)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 22)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = "ApprlInit"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(13, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 22)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "KeyPairName"
        '
        'TextApprlInit
        '
        Me.TextApprlInit.Enabled = False
        Me.TextApprlInit.Location = New System.Drawing.Point(226, 266)
        Me.TextApprlInit.Name = "TextApprlInit"
        Me.TextApprlInit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextApprlInit.Size = New System.Drawing.Size(356, 32)
        Me.TextApprlInit.TabIndex = 1
        Me.TextApprlInit.TabStop = False
        Me.TextApprlInit.Text = "SEV"
        '
        'TextKeyPairName
        '
        Me.TextKeyPairName.Enabled = False
        Me.TextKeyPairName.Location = New System.Drawing.Point(226, 169)
        Me.TextKeyPairName.Name = "TextKeyPairName"
        Me.TextKeyPairName.Size = New System.Drawing.Size(356, 32)
        Me.TextKeyPairName.TabIndex = 0
        '
        'Certificates
        '
        Me.Certificates.BackColor = System.Drawing.Color.Black
        Me.Certificates.Controls.Add(Me.ButtonX5)
        Me.Certificates.Controls.Add(Me.ButtonX4)
        Me.Certificates.Controls.Add(Me.ButtonX3)
        Me.Certificates.Controls.Add(Me.Panel1)
        Me.Certificates.Controls.Add(Me.DataGridview1)
        Me.Certificates.Location = New System.Drawing.Point(4, 33)
        Me.Certificates.Name = "Certificates"
        Me.Certificates.Padding = New System.Windows.Forms.Padding(3)
        Me.Certificates.Size = New System.Drawing.Size(1296, 474)
        Me.Certificates.TabIndex = 1
        Me.Certificates.Text = "Certificats"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonX5.Image = My.Resources.Resources.Reload_01
        Me.ButtonX5.Location = New System.Drawing.Point(506, 377)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX5.Size = New System.Drawing.Size(329, 91)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 162
        Me.ButtonX5.Text = "REMPLACER LE CERTIFICAT"
        Me.ButtonX5.TextColor = System.Drawing.Color.White
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonX4.Image = My.Resources.Resources.Delete_01
        Me.ButtonX4.Location = New System.Drawing.Point(6, 377)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(284, 91)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 161
        Me.ButtonX4.Text = "SUPPRIMER UN CERTIFICAT"
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonX3.Image = My.Resources.Resources.Tick_02
        Me.ButtonX3.Location = New System.Drawing.Point(988, 377)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(284, 91)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 160
        Me.ButtonX3.Text = "CRÉER UN CERTIFICAT"
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CertiIssuebyWEBSRM)
        Me.Panel1.Controls.Add(Me.CertiSubjectWEBSRM)
        Me.Panel1.Controls.Add(Me.CertiValiduntilWEBSRM)
        Me.Panel1.Controls.Add(Me.CertiValidFromWEBSRM)
        Me.Panel1.Location = New System.Drawing.Point(20, 185)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1273, 88)
        Me.Panel1.TabIndex = 159
        '
        'CertiIssuebyWEBSRM
        '
        Me.CertiIssuebyWEBSRM.AutoSize = True
        Me.CertiIssuebyWEBSRM.BackColor = System.Drawing.Color.Transparent
        Me.CertiIssuebyWEBSRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CertiIssuebyWEBSRM.ForeColor = System.Drawing.Color.White
        Me.CertiIssuebyWEBSRM.Location = New System.Drawing.Point(3, 65)
        Me.CertiIssuebyWEBSRM.Name = "CertiIssuebyWEBSRM"
        Me.CertiIssuebyWEBSRM.Size = New System.Drawing.Size(176, 20)
        Me.CertiIssuebyWEBSRM.TabIndex = 201
        Me.CertiIssuebyWEBSRM.Text = "WEBSRM Certificate"
        '
        'CertiSubjectWEBSRM
        '
        Me.CertiSubjectWEBSRM.AutoSize = True
        Me.CertiSubjectWEBSRM.BackColor = System.Drawing.Color.Transparent
        Me.CertiSubjectWEBSRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CertiSubjectWEBSRM.ForeColor = System.Drawing.Color.White
        Me.CertiSubjectWEBSRM.Location = New System.Drawing.Point(3, 0)
        Me.CertiSubjectWEBSRM.Name = "CertiSubjectWEBSRM"
        Me.CertiSubjectWEBSRM.Size = New System.Drawing.Size(176, 20)
        Me.CertiSubjectWEBSRM.TabIndex = 198
        Me.CertiSubjectWEBSRM.Text = "WEBSRM Certificate"
        '
        'CertiValiduntilWEBSRM
        '
        Me.CertiValiduntilWEBSRM.AutoSize = True
        Me.CertiValiduntilWEBSRM.BackColor = System.Drawing.Color.Transparent
        Me.CertiValiduntilWEBSRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CertiValiduntilWEBSRM.ForeColor = System.Drawing.Color.White
        Me.CertiValiduntilWEBSRM.Location = New System.Drawing.Point(3, 45)
        Me.CertiValiduntilWEBSRM.Name = "CertiValiduntilWEBSRM"
        Me.CertiValiduntilWEBSRM.Size = New System.Drawing.Size(176, 20)
        Me.CertiValiduntilWEBSRM.TabIndex = 199
        Me.CertiValiduntilWEBSRM.Text = "WEBSRM Certificate"
        '
        'CertiValidFromWEBSRM
        '
        Me.CertiValidFromWEBSRM.AutoSize = True
        Me.CertiValidFromWEBSRM.BackColor = System.Drawing.Color.Transparent
        Me.CertiValidFromWEBSRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CertiValidFromWEBSRM.ForeColor = System.Drawing.Color.White
        Me.CertiValidFromWEBSRM.Location = New System.Drawing.Point(3, 22)
        Me.CertiValidFromWEBSRM.Name = "CertiValidFromWEBSRM"
        Me.CertiValidFromWEBSRM.Size = New System.Drawing.Size(176, 20)
        Me.CertiValidFromWEBSRM.TabIndex = 200
        Me.CertiValidFromWEBSRM.Text = "WEBSRM Certificate"
        '
        'DataGridview1
        '
        Me.DataGridview1.AllowUserToAddRows = False
        Me.DataGridview1.AllowUserToDeleteRows = False
        Me.DataGridview1.AllowUserToResizeColumns = False
        Me.DataGridview1.AllowUserToResizeRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        Me.DataGridview1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridview1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridview1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridview1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridview1.CausesValidation = False
        Me.DataGridview1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridview1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridview1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.Validto, Me.desc})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Coral
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridview1.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridview1.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridview1.Location = New System.Drawing.Point(20, 2)
        Me.DataGridview1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridview1.MultiSelect = False
        Me.DataGridview1.Name = "DataGridview1"
        Me.DataGridview1.ReadOnly = True
        Me.DataGridview1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridview1.RowHeadersVisible = False
        Me.DataGridview1.RowHeadersWidth = 25
        Me.DataGridview1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridview1.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridview1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridview1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridview1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridview1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridview1.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridview1.RowTemplate.Height = 24
        Me.DataGridview1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridview1.Size = New System.Drawing.Size(1274, 178)
        Me.DataGridview1.TabIndex = 158
        '
        'id
        '
        Me.id.HeaderText = "Numéro de série"
        Me.id.MinimumWidth = 6
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 320
        '
        'Validto
        '
        Me.Validto.HeaderText = "Valide jusqu'au"
        Me.Validto.Name = "Validto"
        Me.Validto.ReadOnly = True
        Me.Validto.Width = 200
        '
        'desc
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desc.DefaultCellStyle = DataGridViewCellStyle24
        Me.desc.FillWeight = 240.0!
        Me.desc.HeaderText = "Description"
        Me.desc.MinimumWidth = 6
        Me.desc.Name = "desc"
        Me.desc.ReadOnly = True
        Me.desc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.desc.Width = 900
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Black
        Me.TabPage2.Controls.Add(Me.ButtonDeleteUSerX5)
        Me.TabPage2.Controls.Add(Me.ButtonCreateUSerX8)
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 33)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1296, 474)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Utilisateur"
        '
        'ButtonDeleteUSerX5
        '
        Me.ButtonDeleteUSerX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonDeleteUSerX5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonDeleteUSerX5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonDeleteUSerX5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonDeleteUSerX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonDeleteUSerX5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteUSerX5.Image = My.Resources.Resources.Delete_01
        Me.ButtonDeleteUSerX5.Location = New System.Drawing.Point(18, 373)
        Me.ButtonDeleteUSerX5.Name = "ButtonDeleteUSerX5"
        Me.ButtonDeleteUSerX5.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonDeleteUSerX5.Size = New System.Drawing.Size(334, 80)
        Me.ButtonDeleteUSerX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonDeleteUSerX5.TabIndex = 163
        Me.ButtonDeleteUSerX5.Text = "Supprimer de WEBSRM"
        Me.ButtonDeleteUSerX5.TextColor = System.Drawing.Color.White
        '
        'ButtonCreateUSerX8
        '
        Me.ButtonCreateUSerX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonCreateUSerX8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonCreateUSerX8.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCreateUSerX8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonCreateUSerX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonCreateUSerX8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCreateUSerX8.Image = My.Resources.Resources.Tick_02
        Me.ButtonCreateUSerX8.Location = New System.Drawing.Point(952, 373)
        Me.ButtonCreateUSerX8.Name = "ButtonCreateUSerX8"
        Me.ButtonCreateUSerX8.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonCreateUSerX8.Size = New System.Drawing.Size(299, 80)
        Me.ButtonCreateUSerX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonCreateUSerX8.TabIndex = 162
        Me.ButtonCreateUSerX8.Text = "Créer dans WEBSRM"
        Me.ButtonCreateUSerX8.TextColor = System.Drawing.Color.White
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.CausesValidation = False
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Coral
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridView2.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView2.Location = New System.Drawing.Point(-4, 2)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidth = 25
        Me.DataGridView2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView2.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView2.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView2.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView2.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridView2.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView2.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowTemplate.Height = 24
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(1274, 178)
        Me.DataGridView2.TabIndex = 159
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox3.Image = My.Resources.Resources.Logo_NORRELIX
        Me.PictureBox3.Location = New System.Drawing.Point(1222, 623)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 186
        Me.PictureBox3.TabStop = False
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Image = My.Resources.Resources.FlechaDereIcon
        Me.ButtonX6.Location = New System.Drawing.Point(1248, 567)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX6.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 157
        Me.ButtonX6.TextColor = System.Drawing.Color.White
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX7.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Image = My.Resources.Resources.FlechaIzqIcon
        Me.ButtonX7.Location = New System.Drawing.Point(24, 567)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX7.Size = New System.Drawing.Size(80, 90)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 156
        Me.ButtonX7.TextColor = System.Drawing.Color.White
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Image = My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(558, 655)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 121
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Image = My.Resources.Resources.Tick_02
        Me.ButtonX2.Location = New System.Drawing.Point(730, 655)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 123
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'DiaCertificateWizzard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaCertificateWizzard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orders"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.PanelEx1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Certificates.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridview1 As DataGridView
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Certificates As TabPage
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TextApprlInit As TextBox
    Friend WithEvents TextKeyPairName As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CertiIssuebyWEBSRM As Label
    Friend WithEvents CertiSubjectWEBSRM As Label
    Friend WithEvents CertiValiduntilWEBSRM As Label
    Friend WithEvents CertiValidFromWEBSRM As Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As Label
    Friend WithEvents TextMandataryIdNumber As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents revenue_idversi_text As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents label_revenue_idpartn As Label
    Friend WithEvents revenue_idsev_text As TextBox
    Friend WithEvents revenue_idpartn_text As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents revenue_versi_text As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents revenue_versiparn_text As TextBox
    Friend WithEvents revenue_codauth_text As TextBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents ButtonDeleteUSerX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonCreateUSerX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label10 As Label
    Friend WithEvents idapprl As TextBox
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents Validto As DataGridViewTextBoxColumn
    Friend WithEvents desc As DataGridViewTextBoxColumn
End Class
