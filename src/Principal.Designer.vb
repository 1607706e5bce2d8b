<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LogoCompania = New System.Windows.Forms.PictureBox()
        Me.LabelUser = New System.Windows.Forms.Label()
        Me.StatusRevenue = New System.Windows.Forms.Label()
        Me.PendingRevenue = New System.Windows.Forms.Label()
        Me.PanelLogin = New System.Windows.Forms.Panel()
        Me.LabelUserId = New System.Windows.Forms.Label()
        Me.UserIdText = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.PasswordText = New System.Windows.Forms.TextBox()
        Me.ButtonLogin = New System.Windows.Forms.Button()
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.b14 = New System.Windows.Forms.Button()
        Me.ButtonOpenCashier = New System.Windows.Forms.Button()
        Me.ButtonCloseCashier = New System.Windows.Forms.Button()
        Me.ButtonLogout = New System.Windows.Forms.Button()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.ContactNames = New System.Windows.Forms.TextBox()
        Me.ContactPhones = New System.Windows.Forms.TextBox()
        CType(Me.LogoCompania, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLogin.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'LogoCompania
        '
        Me.LogoCompania.Location = New System.Drawing.Point(20, 20)
        Me.LogoCompania.Name = "LogoCompania"
        Me.LogoCompania.Size = New System.Drawing.Size(200, 80)
        Me.LogoCompania.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'LabelUser
        '
        Me.LabelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.LabelUser.ForeColor = System.Drawing.Color.White
        Me.LabelUser.Location = New System.Drawing.Point(240, 20)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(420, 30)
        '
        'StatusRevenue
        '
        Me.StatusRevenue.ForeColor = System.Drawing.Color.Orange
        Me.StatusRevenue.Location = New System.Drawing.Point(240, 55)
        Me.StatusRevenue.Name = "StatusRevenue"
        Me.StatusRevenue.Size = New System.Drawing.Size(420, 20)
        '
        'PendingRevenue
        '
        Me.PendingRevenue.ForeColor = System.Drawing.Color.Orange
        Me.PendingRevenue.Location = New System.Drawing.Point(240, 78)
        Me.PendingRevenue.Name = "PendingRevenue"
        Me.PendingRevenue.Size = New System.Drawing.Size(420, 20)
        '
        'PanelLogin
        '
        Me.PanelLogin.Controls.Add(Me.LabelUserId)
        Me.PanelLogin.Controls.Add(Me.UserIdText)
        Me.PanelLogin.Controls.Add(Me.LabelPassword)
        Me.PanelLogin.Controls.Add(Me.PasswordText)
        Me.PanelLogin.Controls.Add(Me.ButtonLogin)
        Me.PanelLogin.Location = New System.Drawing.Point(20, 120)
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(640, 200)
        '
        'LabelUserId
        '
        Me.LabelUserId.ForeColor = System.Drawing.Color.White
        Me.LabelUserId.Location = New System.Drawing.Point(0, 10)
        Me.LabelUserId.Name = "LabelUserId"
        Me.LabelUserId.Size = New System.Drawing.Size(200, 25)
        Me.LabelUserId.Text = "Utilisateur"
        '
        'UserIdText
        '
        Me.UserIdText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.UserIdText.Location = New System.Drawing.Point(210, 5)
        Me.UserIdText.Name = "UserIdText"
        Me.UserIdText.Size = New System.Drawing.Size(250, 30)
        Me.UserIdText.TabIndex = 0
        '
        'LabelPassword
        '
        Me.LabelPassword.ForeColor = System.Drawing.Color.White
        Me.LabelPassword.Location = New System.Drawing.Point(0, 55)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(200, 25)
        Me.LabelPassword.Text = "Mot de passe"
        '
        'PasswordText
        '
        Me.PasswordText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.PasswordText.Location = New System.Drawing.Point(210, 50)
        Me.PasswordText.Name = "PasswordText"
        Me.PasswordText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordText.Size = New System.Drawing.Size(250, 30)
        Me.PasswordText.TabIndex = 1
        '
        'ButtonLogin
        '
        Me.ButtonLogin.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonLogin.ForeColor = System.Drawing.Color.White
        Me.ButtonLogin.Location = New System.Drawing.Point(210, 100)
        Me.ButtonLogin.Name = "ButtonLogin"
        Me.ButtonLogin.Size = New System.Drawing.Size(250, 50)
        Me.ButtonLogin.TabIndex = 2
        Me.ButtonLogin.Text = "Connexion"
        '
        'PanelMenu
        '
        Me.PanelMenu.Controls.Add(Me.b14)
        Me.PanelMenu.Controls.Add(Me.ButtonOpenCashier)
        Me.PanelMenu.Controls.Add(Me.ButtonCloseCashier)
        Me.PanelMenu.Controls.Add(Me.ButtonLogout)
        Me.PanelMenu.Location = New System.Drawing.Point(20, 120)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(640, 200)
        Me.PanelMenu.Visible = False
        '
        'b14
        '
        Me.b14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.b14.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.b14.ForeColor = System.Drawing.Color.White
        Me.b14.Location = New System.Drawing.Point(0, 0)
        Me.b14.Name = "b14"
        Me.b14.Size = New System.Drawing.Size(300, 80)
        Me.b14.Text = "Vendre"
        '
        'ButtonOpenCashier
        '
        Me.ButtonOpenCashier.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonOpenCashier.ForeColor = System.Drawing.Color.White
        Me.ButtonOpenCashier.Location = New System.Drawing.Point(320, 0)
        Me.ButtonOpenCashier.Name = "ButtonOpenCashier"
        Me.ButtonOpenCashier.Size = New System.Drawing.Size(300, 80)
        Me.ButtonOpenCashier.Text = "Ouvrir la caisse"
        '
        'ButtonCloseCashier
        '
        Me.ButtonCloseCashier.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonCloseCashier.ForeColor = System.Drawing.Color.White
        Me.ButtonCloseCashier.Location = New System.Drawing.Point(320, 100)
        Me.ButtonCloseCashier.Name = "ButtonCloseCashier"
        Me.ButtonCloseCashier.Size = New System.Drawing.Size(300, 80)
        Me.ButtonCloseCashier.Text = "Fermer la caisse"
        '
        'ButtonLogout
        '
        Me.ButtonLogout.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonLogout.ForeColor = System.Drawing.Color.White
        Me.ButtonLogout.Location = New System.Drawing.Point(0, 100)
        Me.ButtonLogout.Name = "ButtonLogout"
        Me.ButtonLogout.Size = New System.Drawing.Size(300, 80)
        Me.ButtonLogout.Text = "Déconnexion"
        '
        'ButtonExit
        '
        Me.ButtonExit.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonExit.ForeColor = System.Drawing.Color.White
        Me.ButtonExit.Location = New System.Drawing.Point(560, 340)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(100, 40)
        Me.ButtonExit.Text = "Quitter"
        '
        'ContactNames
        '
        Me.ContactNames.Name = "ContactNames"
        Me.ContactNames.Visible = False
        '
        'ContactPhones
        '
        Me.ContactPhones.Name = "ContactPhones"
        Me.ContactPhones.Visible = False
        '
        'Principal
        '
        Me.AcceptButton = Me.ButtonLogin
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(680, 400)
        Me.Controls.Add(Me.LogoCompania)
        Me.Controls.Add(Me.LabelUser)
        Me.Controls.Add(Me.StatusRevenue)
        Me.Controls.Add(Me.PendingRevenue)
        Me.Controls.Add(Me.PanelLogin)
        Me.Controls.Add(Me.PanelMenu)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ContactNames)
        Me.Controls.Add(Me.ContactPhones)
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Norrolio"
        CType(Me.LogoCompania, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelLogin.PerformLayout()
        Me.PanelMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LogoCompania As System.Windows.Forms.PictureBox
    Friend WithEvents LabelUser As System.Windows.Forms.Label
    Friend WithEvents StatusRevenue As System.Windows.Forms.Label
    Friend WithEvents PendingRevenue As System.Windows.Forms.Label
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents LabelUserId As System.Windows.Forms.Label
    Friend WithEvents UserIdText As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents PasswordText As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLogin As System.Windows.Forms.Button
    Friend WithEvents PanelMenu As System.Windows.Forms.Panel
    Friend WithEvents b14 As System.Windows.Forms.Button
    Friend WithEvents ButtonOpenCashier As System.Windows.Forms.Button
    Friend WithEvents ButtonCloseCashier As System.Windows.Forms.Button
    Friend WithEvents ButtonLogout As System.Windows.Forms.Button
    Friend WithEvents ButtonExit As System.Windows.Forms.Button
    Friend WithEvents ContactNames As System.Windows.Forms.TextBox
    Friend WithEvents ContactPhones As System.Windows.Forms.TextBox
End Class
