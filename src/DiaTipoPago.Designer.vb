<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaTipoPago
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
        Me.ButtonCash = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonDebit = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonCredit = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonGift = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonCheque = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonOther = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonEcom = New DevComponents.DotNetBar.ButtonX()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'ButtonCash
        '
        Me.ButtonCash.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonCash.Location = New System.Drawing.Point(12, 12)
        Me.ButtonCash.Name = "ButtonCash"
        Me.ButtonCash.Size = New System.Drawing.Size(190, 70)
        Me.ButtonCash.TabIndex = 0
        Me.ButtonCash.Tag = "CASH"
        Me.ButtonCash.Text = "CASH"
        Me.Controls.Add(Me.ButtonCash)
        '
        'ButtonDebit
        '
        Me.ButtonDebit.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDebit.Location = New System.Drawing.Point(212, 12)
        Me.ButtonDebit.Name = "ButtonDebit"
        Me.ButtonDebit.Size = New System.Drawing.Size(190, 70)
        Me.ButtonDebit.TabIndex = 1
        Me.ButtonDebit.Tag = "DEBIT"
        Me.ButtonDebit.Text = "DEBIT"
        Me.Controls.Add(Me.ButtonDebit)
        '
        'ButtonCredit
        '
        Me.ButtonCredit.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonCredit.Location = New System.Drawing.Point(12, 92)
        Me.ButtonCredit.Name = "ButtonCredit"
        Me.ButtonCredit.Size = New System.Drawing.Size(190, 70)
        Me.ButtonCredit.TabIndex = 2
        Me.ButtonCredit.Tag = "CREDIT"
        Me.ButtonCredit.Text = "CREDIT"
        Me.Controls.Add(Me.ButtonCredit)
        '
        'ButtonGift
        '
        Me.ButtonGift.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonGift.Location = New System.Drawing.Point(212, 92)
        Me.ButtonGift.Name = "ButtonGift"
        Me.ButtonGift.Size = New System.Drawing.Size(190, 70)
        Me.ButtonGift.TabIndex = 3
        Me.ButtonGift.Tag = "GIFT"
        Me.ButtonGift.Text = "GIFT"
        Me.Controls.Add(Me.ButtonGift)
        '
        'ButtonCheque
        '
        Me.ButtonCheque.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonCheque.Location = New System.Drawing.Point(12, 172)
        Me.ButtonCheque.Name = "ButtonCheque"
        Me.ButtonCheque.Size = New System.Drawing.Size(190, 70)
        Me.ButtonCheque.TabIndex = 4
        Me.ButtonCheque.Tag = "CHEQUE"
        Me.ButtonCheque.Text = "CHEQUE"
        Me.Controls.Add(Me.ButtonCheque)
        '
        'ButtonOther
        '
        Me.ButtonOther.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonOther.Location = New System.Drawing.Point(212, 172)
        Me.ButtonOther.Name = "ButtonOther"
        Me.ButtonOther.Size = New System.Drawing.Size(190, 70)
        Me.ButtonOther.TabIndex = 5
        Me.ButtonOther.Tag = "OTHER"
        Me.ButtonOther.Text = "OTHER"
        Me.Controls.Add(Me.ButtonOther)
        '
        'ButtonEcom
        '
        Me.ButtonEcom.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonEcom.Location = New System.Drawing.Point(12, 252)
        Me.ButtonEcom.Name = "ButtonEcom"
        Me.ButtonEcom.Size = New System.Drawing.Size(190, 70)
        Me.ButtonEcom.TabIndex = 6
        Me.ButtonEcom.Tag = "ECOM"
        Me.ButtonEcom.Text = "ECOM"
        Me.Controls.Add(Me.ButtonEcom)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Cancel_Button.Location = New System.Drawing.Point(212, 252)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(190, 70)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Annuler"
        Me.Controls.Add(Me.Cancel_Button)
        '
        'DiaTipoPago
        '
        Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ClientSize = New System.Drawing.Size(414, 340)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DiaTipoPago"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ButtonCash As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonDebit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonCredit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonGift As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonCheque As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonOther As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonEcom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
End Class
