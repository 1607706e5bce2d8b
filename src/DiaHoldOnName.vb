''' <summary>
''' Asks for a hold name, checks it against the current cashier's existing holds as the user types,
''' and closes with OK and the name upper-cased, or with Cancel. Clicking the name box opens a
''' floating touch keyboard.
''' </summary>
Public Class DiaHoldOnName
    ''' <summary>
    ''' When False, typing skips the duplicate check and leaves the OK button as it was.
    ''' </summary>
    Public ValidateHold As Boolean = True
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HoldName.MouseClick
        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub

    Private Sub HoldName_TextChanged(sender As Object, e As EventArgs) Handles HoldName.TextChanged
        If ValidateHold Then
            If HoldName.Text Is Nothing Then
                Ok_button.Enabled = False
            Else
                ' A name already on hold blocks OK only while Principal.ACTUALHOLDON is Nothing.
                If CheckPersonaHoldOn(Principal.IdCashier, Me.HoldName.Text) > 0 And Principal.ACTUALHOLDON Is Nothing Then
                    ShowMensaje("Name Already Exists in HoldON")
                    Ok_button.Enabled = False
                Else
                    Ok_button.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles Ok_button.Click
        ' Only an empty string or a single space counts as blank here.
        If HoldName.Text Is Nothing Or HoldName.Text = " " Or HoldName.Text = "" Then
            ShowMensaje("Name is not valid")
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            HoldName.Text = HoldName.Text.ToUpper()
            Me.Close()
        End If
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
