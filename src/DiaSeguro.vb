''' <summary>
''' Confirmation dialog that splits an over-long Label1 text onto Label2 at a space, uppercases both
''' labels, and returns OK or Cancel to the caller through DialogResult.
''' </summary>
Public Class DiaSeguro
    Public message As String
    Public message2 As String

    Private Sub Dialog3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label2.Text = message2

        Dim i As Integer = 45

        ' Searches back from index 45 for a space, and Label2 gets the tail from that space on,
        ' replacing message2. If there is no space, i reaches 0 and all the text moves to Label2.
        If Label1.Text.Length > i Then

            Do Until Label1.Text.Substring(i, 1) = " " Or i <= 0
                i -= 1
            Loop

            Label2.Text = Label1.Text.Substring(i, Label1.Text.Length - i)

            Label2.Visible = True
            Label1.Text = Label1.Text.Substring(0, i)


        End If

        Label1.Text = Label1.Text.ToUpper
        Label2.Text = Label2.Text.ToUpper

    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        DialogResult = DialogResult.OK
        Close()

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
