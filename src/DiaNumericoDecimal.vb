''' <summary>
''' Number pad. The number typed is in Resultado. Decimales allows one decimal point;
''' CeroAdelante keeps leading zeros (codes and PINs).
''' </summary>
Public Class DiaNumericoDecimal

    Public Decimales As Boolean = True
    Public CeroAdelante As Boolean = False

    ''' <summary>
    ''' Appends one key to Resultado: a digit, or the decimal point when decimals are allowed and
    ''' none was typed yet. Without CeroAdelante a zero typed first is not kept.
    ''' </summary>
    Public Sub Teclear(tecla As String)
        If tecla = "." Then
            If Decimales AndAlso Not Resultado.Text.Contains(".") Then
                Resultado.Text = If(Resultado.Text = "", "0.", Resultado.Text & ".")
            End If
        ElseIf tecla = "0" AndAlso Resultado.Text = "" AndAlso Not CeroAdelante Then
            Return
        Else
            Resultado.Text &= tecla
        End If
    End Sub

    Private Sub Digito_Click(sender As Object, e As EventArgs) Handles Boton0.Click, Boton1.Click, Boton2.Click, Boton3.Click, Boton4.Click, Boton5.Click, Boton6.Click, Boton7.Click, Boton8.Click, Boton9.Click, BotonPunto.Click
        Teclear(sender.Text)
    End Sub

    Private Sub BotonBorrar_Click(sender As Object, e As EventArgs) Handles BotonBorrar.Click
        If Resultado.Text <> "" Then Resultado.Text = Resultado.Text.Substring(0, Resultado.Text.Length - 1)
    End Sub

    Private Sub Resultado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Resultado.KeyPress
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "." Then Teclear(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then OK_Button.PerformClick()
        If e.KeyChar = ChrW(Keys.Back) Then BotonBorrar.PerformClick()
        e.Handled = True
    End Sub

    Private Sub DiaNumericoDecimal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BotonPunto.Enabled = Decimales
        Resultado.Focus()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
