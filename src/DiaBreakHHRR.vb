''' <summary>
''' Lets the user pick a break length in whole minutes through a numeric keypad dialog, keep it in
''' MinsBreak and show it on TotalINTERAC, then confirm it in a second dialog; confirming closes
''' this form with OK, while ButtonX1 closes it with Cancel.
''' </summary>
Public Class DiaBreakHHRR

    Public MinsBreak As Double

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub TotalINTERAC_MouseClick(sender As Object, e As MouseEventArgs) Handles TotalINTERAC.MouseClick, TotalINTERAC.MouseDoubleClick

        MinsBreak = DialogoNumeroEntero()
        TotalINTERAC.Text = CStr(MinsBreak)

    End Sub
    Private Function DialogoNumeroEntero() As Integer

        Dim Tecl As New DiaNumericoDecimal()
        Tecl.ShowDialog()
        ' Val reads only the leading number and gives 0 for empty text, and CInt rounds half to
        ' even, so "7.5" gives 8 and "6.5" gives 6.
        Dim gg As Integer = CInt(Val(Tecl.Resultado.Text))
        Tecl.Dispose()

        Return gg

    End Function


    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Dim Dx As New DiaSeguro
        Dx.Label1.Text = "You have Selected " + MinsBreak.ToString() + " Mins Break"
        Dx.Label2.Visible = False
        Dx.Text = "Break Confirmation"

        ' Any result other than OK leaves this form open so the minutes can be chosen again.
        If Dx.ShowDialog() = DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        Dx.Dispose()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DiaBreakHHRR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
