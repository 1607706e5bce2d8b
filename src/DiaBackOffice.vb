''' <summary>
''' The Admin dialog of the sell screen: it reaches the administration forms.
''' </summary>
Public Class DiaBackOffice

    ''' <summary>
    ''' ShowDialog blocks until the form closes, and Dispose follows because a form shown modally is
    ''' not disposed by closing it. Callers may still read the form's properties after this returns,
    ''' as ButtonPassword_Click does.
    ''' </summary>
    Private Sub Abrir(form As Form)
        form.ShowDialog()
        form.Dispose()
    End Sub

    Private Sub ButtonCertificates_Click(sender As Object, e As EventArgs) Handles ButtonCertificates.Click
        Abrir(New DiaCertificateWizzard)
    End Sub

    Private Sub ButtonUserReport_Click(sender As Object, e As EventArgs) Handles ButtonUserReport.Click
        Abrir(New DiaUserReport)
    End Sub

    Private Sub ButtonSetUp_Click(sender As Object, e As EventArgs) Handles ButtonSetUp.Click
        Abrir(New DiaSetUp)
        ' The connection settings file is read again only after the setup dialog has closed.
        ReadConfigConexionFile()
    End Sub

    Private Sub ButtonPassword_Click(sender As Object, e As EventArgs) Handles ButtonPassword.Click
        Dim change As New DiaPasswordChange With {.UserName = Principal.CurrentUser.full_name}
        Abrir(change)
        ' The password for the current user's id is changed only when the dialog closed with OK;
        ' Cancel leaves it as it was.
        If change.DialogResult = DialogResult.OK Then ChangePassword(Principal.CurrentUser.id, change.NewPassword)
    End Sub

    Private Sub ButtonBreak_Click(sender As Object, e As EventArgs) Handles ButtonBreak.Click
        Abrir(New DiaBreakHHRR)
    End Sub

    Private Sub ButtonDate_Click(sender As Object, e As EventArgs) Handles ButtonDate.Click
        Abrir(New DiaGetDate)
    End Sub

    Private Sub ButtonLogo_Click(sender As Object, e As EventArgs) Handles ButtonLogo.Click
        Dim imagen As New DiaImagen
        ' The logo path is looked up by this machine's name.
        imagen.SetPAth(GetCashierCompanyLogoPath(Environment.MachineName))
        Abrir(imagen)
    End Sub

    Private Sub ButtonWeb_Click(sender As Object, e As EventArgs) Handles ButtonWeb.Click
        Abrir(New DiaPopUpWeb)
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
