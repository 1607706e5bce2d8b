<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaUnlockScreen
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserIdText = New System.Windows.Forms.TextBox()
        Me.PasswordText = New System.Windows.Forms.TextBox()
        Me.ButtonUnlock = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 40)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserIdText
        '
        Me.UserIdText.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.UserIdText.Location = New System.Drawing.Point(80, 80)
        Me.UserIdText.Name = "UserIdText"
        Me.UserIdText.Size = New System.Drawing.Size(260, 32)
        Me.UserIdText.TabIndex = 0
        '
        'PasswordText
        '
        Me.PasswordText.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.PasswordText.Location = New System.Drawing.Point(80, 125)
        Me.PasswordText.Name = "PasswordText"
        Me.PasswordText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordText.Size = New System.Drawing.Size(260, 32)
        Me.PasswordText.TabIndex = 1
        '
        'ButtonUnlock
        '
        Me.ButtonUnlock.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonUnlock.ForeColor = System.Drawing.Color.White
        Me.ButtonUnlock.Location = New System.Drawing.Point(80, 175)
        Me.ButtonUnlock.Name = "ButtonUnlock"
        Me.ButtonUnlock.Size = New System.Drawing.Size(260, 60)
        Me.ButtonUnlock.TabIndex = 2
        Me.ButtonUnlock.Text = "Déverrouiller"
        '
        'DiaUnlockScreen
        '
        Me.AcceptButton = Me.ButtonUnlock
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(424, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UserIdText)
        Me.Controls.Add(Me.PasswordText)
        Me.Controls.Add(Me.ButtonUnlock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DiaUnlockScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserIdText As System.Windows.Forms.TextBox
    Friend WithEvents PasswordText As System.Windows.Forms.TextBox
    Friend WithEvents ButtonUnlock As DevComponents.DotNetBar.ButtonX
End Class
