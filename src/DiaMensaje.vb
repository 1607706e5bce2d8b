''' <summary>
''' Message dialog that shows Message in upper case, drawn red on black with an "Error: " prefix
''' when Errors is true; callers must set both fields before the form loads, because the Load
''' handler is the only place that reads them.
''' </summary>
Public Class DiaMensaje
    Public Message As String
    Public Errors As Boolean = False
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DiaMensaje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Errors Then
            TextBoxX1.ForeColor = Color.Red
            TextBoxX1.BackColor = Color.Black
            PanelEx1.BackColor = Color.Black
            TextBoxX1.Text = "Error: " & Message
        Else
            TextBoxX1.Text = Message
        End If
        ' Upper-casing runs after the prefix is added, so the prefix is shown as "ERROR: " too.
        TextBoxX1.Text = TextBoxX1.Text.ToUpper()
        PanelEx1.BackColor = Color.Black
        Me.BackColor = Color.DimGray

    End Sub
End Class
