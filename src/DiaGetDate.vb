''' <summary>
''' Modal date picker: OK stores the calendar selection's start date in V_Return as "MM/dd/yyyy"
''' text, while Cancel leaves it empty; callers check DialogResult first.
''' </summary>
Public Class DiaGetDate
    Public V_Return As String
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        V_Return = ""
        Me.Close()
    End Sub

    Private Sub Ok_button_Click(sender As Object, e As EventArgs) Handles Ok_button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' Only the start of the selected range is kept, so selecting several days still returns a
        ' single date.
        V_Return = Format(MonthCalendar1.SelectionRange.Start.Date, "MM/dd/yyyy").ToString
        Me.Close()
    End Sub

End Class
