<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaNumericoDecimal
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
        Me.Resultado = New System.Windows.Forms.TextBox()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.Boton7 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton8 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton9 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton4 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton5 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton6 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton1 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton2 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton3 = New DevComponents.DotNetBar.ButtonX()
        Me.Boton0 = New DevComponents.DotNetBar.ButtonX()
        Me.BotonPunto = New DevComponents.DotNetBar.ButtonX()
        Me.BotonBorrar = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 25)
        Me.Label1.Visible = False
        '
        'Resultado
        '
        Me.Resultado.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Resultado.Location = New System.Drawing.Point(12, 40)
        Me.Resultado.Name = "Resultado"
        Me.Resultado.Size = New System.Drawing.Size(260, 45)
        Me.Resultado.TabIndex = 0
        Me.Resultado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(12, 412)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(125, 60)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(147, 412)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(125, 60)
        Me.Cancel_Button.TabIndex = 14
        Me.Cancel_Button.Text = "Annuler"
        Me.Boton7.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton7.Location = New System.Drawing.Point(12, 110)
        Me.Boton7.Name = "Boton7"
        Me.Boton7.Size = New System.Drawing.Size(80, 65)
        Me.Boton7.TabIndex = 2
        Me.Boton7.Text = "7"
        Me.Controls.Add(Me.Boton7)
        Me.Boton8.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton8.Location = New System.Drawing.Point(102, 110)
        Me.Boton8.Name = "Boton8"
        Me.Boton8.Size = New System.Drawing.Size(80, 65)
        Me.Boton8.TabIndex = 3
        Me.Boton8.Text = "8"
        Me.Controls.Add(Me.Boton8)
        Me.Boton9.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton9.Location = New System.Drawing.Point(192, 110)
        Me.Boton9.Name = "Boton9"
        Me.Boton9.Size = New System.Drawing.Size(80, 65)
        Me.Boton9.TabIndex = 4
        Me.Boton9.Text = "9"
        Me.Controls.Add(Me.Boton9)
        Me.Boton4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton4.Location = New System.Drawing.Point(12, 185)
        Me.Boton4.Name = "Boton4"
        Me.Boton4.Size = New System.Drawing.Size(80, 65)
        Me.Boton4.TabIndex = 5
        Me.Boton4.Text = "4"
        Me.Controls.Add(Me.Boton4)
        Me.Boton5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton5.Location = New System.Drawing.Point(102, 185)
        Me.Boton5.Name = "Boton5"
        Me.Boton5.Size = New System.Drawing.Size(80, 65)
        Me.Boton5.TabIndex = 6
        Me.Boton5.Text = "5"
        Me.Controls.Add(Me.Boton5)
        Me.Boton6.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton6.Location = New System.Drawing.Point(192, 185)
        Me.Boton6.Name = "Boton6"
        Me.Boton6.Size = New System.Drawing.Size(80, 65)
        Me.Boton6.TabIndex = 7
        Me.Boton6.Text = "6"
        Me.Controls.Add(Me.Boton6)
        Me.Boton1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton1.Location = New System.Drawing.Point(12, 260)
        Me.Boton1.Name = "Boton1"
        Me.Boton1.Size = New System.Drawing.Size(80, 65)
        Me.Boton1.TabIndex = 8
        Me.Boton1.Text = "1"
        Me.Controls.Add(Me.Boton1)
        Me.Boton2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton2.Location = New System.Drawing.Point(102, 260)
        Me.Boton2.Name = "Boton2"
        Me.Boton2.Size = New System.Drawing.Size(80, 65)
        Me.Boton2.TabIndex = 9
        Me.Boton2.Text = "2"
        Me.Controls.Add(Me.Boton2)
        Me.Boton3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton3.Location = New System.Drawing.Point(192, 260)
        Me.Boton3.Name = "Boton3"
        Me.Boton3.Size = New System.Drawing.Size(80, 65)
        Me.Boton3.TabIndex = 10
        Me.Boton3.Text = "3"
        Me.Controls.Add(Me.Boton3)
        Me.Boton0.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Boton0.Location = New System.Drawing.Point(12, 335)
        Me.Boton0.Name = "Boton0"
        Me.Boton0.Size = New System.Drawing.Size(80, 65)
        Me.Boton0.TabIndex = 11
        Me.Boton0.Text = "0"
        Me.Controls.Add(Me.Boton0)
        Me.BotonPunto.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.BotonPunto.Location = New System.Drawing.Point(102, 335)
        Me.BotonPunto.Name = "BotonPunto"
        Me.BotonPunto.Size = New System.Drawing.Size(80, 65)
        Me.BotonPunto.TabIndex = 12
        Me.BotonPunto.Text = "."
        Me.Controls.Add(Me.BotonPunto)
        Me.BotonBorrar.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.BotonBorrar.Location = New System.Drawing.Point(192, 335)
        Me.BotonBorrar.Name = "BotonBorrar"
        Me.BotonBorrar.Size = New System.Drawing.Size(80, 65)
        Me.BotonBorrar.TabIndex = 13
        Me.BotonBorrar.Text = "<"
        Me.Controls.Add(Me.BotonBorrar)
        '
        'DiaNumericoDecimal
        '
        Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ClientSize = New System.Drawing.Size(284, 484)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Resultado)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DiaNumericoDecimal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Resultado As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Boton0 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BotonPunto As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BotonBorrar As DevComponents.DotNetBar.ButtonX
End Class
