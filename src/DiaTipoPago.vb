''' <summary>
''' The tender chooser of the pay button: each button names the payment type Vender takes the
''' cart to (one tender, several tenders with OTHER, or an e-commerce company with ECOM).
''' </summary>
Public Class DiaTipoPago

    Public TipoPago As String

    Private Sub Tipo_Click(sender As Object, e As EventArgs) Handles ButtonCash.Click, ButtonDebit.Click, ButtonCredit.Click, ButtonGift.Click, ButtonCheque.Click, ButtonOther.Click, ButtonEcom.Click
        TipoPago = sender.Tag
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DiaTipoPago_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each boton As Control In Controls
            If boton.Tag IsNot Nothing Then boton.Text = DataBase.GetLabel(boton.Tag, Nothing)
        Next
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
