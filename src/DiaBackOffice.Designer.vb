<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBackOffice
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
        Me.ButtonCertificates = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonUserReport = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonSetUp = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonPassword = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonBreak = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonDate = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonLogo = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonWeb = New DevComponents.DotNetBar.ButtonX()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'ButtonCertificates
        '
        Me.ButtonCertificates.Location = New System.Drawing.Point(12, 12)
        Me.ButtonCertificates.Name = "ButtonCertificates"
        Me.ButtonCertificates.Size = New System.Drawing.Size(220, 65)
        Me.ButtonCertificates.TabIndex = 0
        Me.ButtonCertificates.Text = "Certificats WEB-SRM"
        Me.Controls.Add(Me.ButtonCertificates)
        '
        'ButtonUserReport
        '
        Me.ButtonUserReport.Location = New System.Drawing.Point(242, 12)
        Me.ButtonUserReport.Name = "ButtonUserReport"
        Me.ButtonUserReport.Size = New System.Drawing.Size(220, 65)
        Me.ButtonUserReport.TabIndex = 1
        Me.ButtonUserReport.Text = "Rapport utilisateur"
        Me.Controls.Add(Me.ButtonUserReport)
        '
        'ButtonSetUp
        '
        Me.ButtonSetUp.Location = New System.Drawing.Point(12, 87)
        Me.ButtonSetUp.Name = "ButtonSetUp"
        Me.ButtonSetUp.Size = New System.Drawing.Size(220, 65)
        Me.ButtonSetUp.TabIndex = 2
        Me.ButtonSetUp.Text = "Connexion"
        Me.Controls.Add(Me.ButtonSetUp)
        '
        'ButtonPassword
        '
        Me.ButtonPassword.Location = New System.Drawing.Point(242, 87)
        Me.ButtonPassword.Name = "ButtonPassword"
        Me.ButtonPassword.Size = New System.Drawing.Size(220, 65)
        Me.ButtonPassword.TabIndex = 3
        Me.ButtonPassword.Text = "Mot de passe"
        Me.Controls.Add(Me.ButtonPassword)
        '
        'ButtonBreak
        '
        Me.ButtonBreak.Location = New System.Drawing.Point(12, 162)
        Me.ButtonBreak.Name = "ButtonBreak"
        Me.ButtonBreak.Size = New System.Drawing.Size(220, 65)
        Me.ButtonBreak.TabIndex = 4
        Me.ButtonBreak.Text = "Pause"
        Me.Controls.Add(Me.ButtonBreak)
        '
        'ButtonDate
        '
        Me.ButtonDate.Location = New System.Drawing.Point(242, 162)
        Me.ButtonDate.Name = "ButtonDate"
        Me.ButtonDate.Size = New System.Drawing.Size(220, 65)
        Me.ButtonDate.TabIndex = 5
        Me.ButtonDate.Text = "Date"
        Me.Controls.Add(Me.ButtonDate)
        '
        'ButtonLogo
        '
        Me.ButtonLogo.Location = New System.Drawing.Point(12, 237)
        Me.ButtonLogo.Name = "ButtonLogo"
        Me.ButtonLogo.Size = New System.Drawing.Size(220, 65)
        Me.ButtonLogo.TabIndex = 6
        Me.ButtonLogo.Text = "Logo"
        Me.Controls.Add(Me.ButtonLogo)
        '
        'ButtonWeb
        '
        Me.ButtonWeb.Location = New System.Drawing.Point(242, 237)
        Me.ButtonWeb.Name = "ButtonWeb"
        Me.ButtonWeb.Size = New System.Drawing.Size(220, 65)
        Me.ButtonWeb.TabIndex = 7
        Me.ButtonWeb.Text = "Web"
        Me.Controls.Add(Me.ButtonWeb)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(242, 312)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(220, 65)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "Fermer"
        Me.Controls.Add(Me.Cancel_Button)
        '
        'DiaBackOffice
        '
        Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ClientSize = New System.Drawing.Size(474, 390)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DiaBackOffice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Admin"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ButtonCertificates As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonUserReport As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonSetUp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonPassword As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonBreak As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonDate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonLogo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonWeb As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
End Class
