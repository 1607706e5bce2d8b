' A dialog form that closes through either of its two buttons, giving the caller OK or Cancel
' through DialogResult.
Imports DevComponents.DotNetBar

Public Class DiaPopUpWeb
    Public title As String
    Public Mensaje As String

    Private Sub Dialog4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        ' Setting DialogResult before Close lets a caller of ShowDialog see which button was
        ' pressed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
