' Collects a new numeric password twice and hands it back to the caller in NewPassword, closing
' with DialogResult OK, or closes with Cancel. The caller sets UserName before showing the dialog,
' and Load copies it into Label1. Each entry box takes only digits and control keys from the
' keyboard, or opens a numeric keypad dialog on click that masks its input and allows leading
' zeros. The View/Hide buttons toggle masking separately for each box.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Keyboard


Public Class DiaPasswordChange
    Public NewPassword As String
    Public UserName As String


    Private Sub PasswordChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = UserName


    End Sub

    ''' <summary>
    ''' The keypad result replaces the box text only when the keypad returns OK with non-empty text,
    ''' so cancelling keeps what was typed; the keypad form is disposed afterwards.
    ''' </summary>
    Private Sub TextBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox2.MouseClick, TextBox2.MouseDoubleClick
        Dim dia As New DiaNumericoDecimal

        dia.Decimales = False  'pueden ser decimales que acepta este numérico
        dia.Text = "Number"  'nombre del numero a pedir
        dia.Resultado.PasswordChar = "*"
        dia.CeroAdelante = True

        If dia.ShowDialog = DialogResult.OK And dia.Resultado.Text <> vbNullString Then
            TextBox2.Text = dia.Resultado.Text


        End If
        dia.Dispose()
    End Sub

    ''' <summary>
    ''' Same keypad flow as the first box, feeding the confirmation box.
    ''' </summary>
    Private Sub TextBox3_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox3.MouseClick, TextBox3.MouseDoubleClick
        Dim dia As New DiaNumericoDecimal

        dia.Decimales = False  'pueden ser decimales que acepta este numérico
        dia.Text = "Number"  'nombre del numero a pedir
        dia.Resultado.PasswordChar = "*"
        dia.CeroAdelante = True

        If dia.ShowDialog = DialogResult.OK And dia.Resultado.Text <> vbNullString Then
            TextBox3.Text = dia.Resultado.Text


        End If
        dia.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Chr(0) turns masking off; the caption then names what the next click will do.
        If TextBox2.PasswordChar = "*" Then
            TextBox2.PasswordChar = Chr(0)
            Button1.Text = "Hide"
        Else
            TextBox2.PasswordChar = "*"
            Button1.Text = "View"
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBox3.PasswordChar = "*" Then
            TextBox3.PasswordChar = Chr(0)
            Button2.Text = "Hide"
        Else
            TextBox3.PasswordChar = "*"
            Button2.Text = "View"
        End If
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        ' For example, "0123" in both boxes becomes NewPassword, but two empty boxes show the
        ' mismatch message.
        If TextBox2.Text = TextBox3.Text And TextBox2.Text <> vbNullString Then
            NewPassword = TextBox2.Text
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ShowMensaje("The Passwords dont Match!!")
        End If

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' NewPassword is left untouched on cancel.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Control characters such as Backspace still pass through.
        If (Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        If (Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False) Then
            e.Handled = True
        End If
    End Sub

End Class
