''' <summary>
''' Shows WEB-SRM error log entries and lets the user acknowledge them. On load, records filtered by
''' the acknowledged flag are turned into a DataTable, with columns taken from the first record's
''' keys, and bound to the grid. The first column of the current row is shown in Mensa, with a line
''' break before each "Id : ". Both buttons mark every row still set to 'No' as acknowledged; they
''' differ only in the DialogResult returned.
''' </summary>
Public Class DiaPopUp

    Public Title As String
    Public Mensaje As String
    ''' <summary>
    ''' Filter passed to GetWebSRMErrors; it defaults to "No", so only pending errors are listed
    ''' unless the caller sets it before the form loads.
    ''' </summary>
    Public WEBSRMERRORSacknowledged As String = "No"

    Private Sub Dialog4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LTitle.Text = "WEB-SRM MESSAGES-ERRORS"
        LoadDataIntoDataGridView()

    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
        ' This runs even though Close was already called, so acknowledgement still happens.
        Dim updateQuery As String = "update pos_websrm_error_log set acknowledged='Yes' where acknowledged ='No'"
        DatabaseSql.ExecuteInserts(updateQuery)
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click

        Me.DialogResult = DialogResult.Cancel
        Dim updateQuery As String = "update pos_websrm_error_log set acknowledged='Yes' where acknowledged ='No'"
        DatabaseSql.ExecuteInserts(updateQuery)
        Me.Close()
    End Sub


    Private Sub LoadDataIntoDataGridView()
        ' Obtener los datos filtrados
        Dim errores = DataBase.GetWebSRMErrors(WEBSRMERRORSacknowledged)

        ' Crear un DataTable vacío para las columnas
        Dim dataTable As New DataTable

        ' Si hay datos, configurar las columnas del DataTable
        If errores.Count > 0 Then
            ' Añadir columnas al DataTable dinámicamente basado en las claves del primer registro
            For Each columnName As String In errores(0).Keys
                ' Every later record must use only these keys, because newRow(key) needs an
                ' existing column.
                dataTable.Columns.Add(columnName)
            Next

            ' Agregar los datos al DataTable
            For Each errorData As Dictionary(Of String, String) In errores
                Dim newRow As DataRow = dataTable.NewRow()
                For Each key As String In errorData.Keys
                    newRow(key) = errorData(key)
                Next
                dataTable.Rows.Add(newRow)
            Next
        End If

        ' Asignar el DataTable al DataGridView
        DataGridView1.DataSource = dataTable
        ' Hiding the new-row placeholder keeps Rows.Count at zero when there is no data, so the
        ' block below is skipped and Mensa keeps its current text.
        DataGridView1.AllowUserToAddRows = False

        ' Seleccionar por defecto la primera fila si existe
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.Columns(0).Width = 150
            DataGridView1.Rows(0).Selected = True ' Seleccionar la primera fila
            If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Cells(0).Value IsNot Nothing Then
                Dim cellValue As String = DataGridView1.CurrentRow.Cells(0).Value.ToString()
                ' Example: "Timeout Id : 7" becomes "Timeout", a line break, then "Id : 7".
                Mensa.Text = Replace(cellValue, "Id : ", vbCrLf & "Id : ")
            Else
                Mensa.Text = "No data available"
            End If
        End If


    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Same display logic as at load, run for whichever row the click made current.
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Cells(0).Value IsNot Nothing Then
            Dim cellValue As String = DataGridView1.CurrentRow.Cells(0).Value.ToString()
            Mensa.Text = Replace(cellValue, "Id : ", vbCrLf & "Id : ")
        Else
            Mensa.Text = "No data available"
        End If
    End Sub

    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click

    End Sub
End Class
