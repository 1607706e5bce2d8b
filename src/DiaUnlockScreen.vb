''' <summary>
''' Lock screen: it stays up until a user logs in with the same check as the login of Principal;
''' that user becomes the current user.
''' </summary>
Public Class DiaUnlockScreen

    Public Function Desbloquear(userId As String, password As String) As Boolean
        If Principal.CheckUser(userId, password) Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Return True
        End If
        PasswordText.Text = ""
        Return False
    End Function

    Private Sub ButtonUnlock_Click(sender As Object, e As EventArgs) Handles ButtonUnlock.Click
        Desbloquear(UserIdText.Text, PasswordText.Text)
    End Sub

    Private Sub DiaUnlockScreen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a successful unlock closes the screen.
        If Me.DialogResult <> DialogResult.OK AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub DiaUnlockScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UserIdText.Text = Principal.CurrentUser.id
        Label1.Text = GetLabel("locked_screen", Nothing)
    End Sub

End Class
