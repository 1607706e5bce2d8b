' Lists the held orders stored in POS_HOLD_ON in a grid sorted by name and shows the selected
' hold's receipt text in IMPRI. Loading and each cell click copy the chosen row into the public
' fields Persona, CreatedDate, ISEcom and Total_tips, which the caller reads once the dialog
' closes with OK. The split, print and delete buttons all act on Persona, and split and delete
' reload the grid afterwards.
Imports MySql.Data.MySqlClient
Public Class DiaHoldOn
    ''' <summary>
    ''' Name of the selected hold, taken from grid column 0; the split, print and delete actions use
    ''' it as the key for the hold.
    ''' </summary>
    Public Persona As String

    ''' <summary>
    ''' Creation time from column 3, already formatted by the query as year/month/day hour:minute,
    ''' for example 2024/03/05 14:07.
    ''' </summary>
    Public CreatedDate As String
    ''' <summary>
    ''' True only when the selected row's Ecom column reads exactly "Yes"; Total_tips is nonzero
    ''' only in that case.
    ''' </summary>
    Public ISEcom As Boolean = False
    Public Total_tips As Decimal = 0
    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub HoldOn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarHoldOnes(Principal.IdCashier)
    End Sub

    Private Sub CargarHoldOnes(ByVal IDCASHIER As Integer)

        Dim ii As Integer = 0
        Dim ConnectionSQL As New MySqlConnection
        Dim strCommand As String

        ' Column order here fixes the grid cells 0 to 6. Column 4 falls back to the creation date
        ' when the hold was never updated.
        strCommand = " SELECT NAME,
                                     ITEMS,
                                     TOTAL,
                                     DATE_FORMAT(CreationDAte,'%Y/%m/%d %H:%i'),
                                     DATE_FORMAT(ifnull(updatedDate,CreationDate),'%Y/%m/%d %H:%i'),
                                     Total_tips,                                    
                                     Ecom                                    
                                FROM POS_HOLD_ON 
                               ORDER BY NAME ASC"
        ConnectionSQL.ConnectionString = Principal.Coneccion
        Dim command As New MySqlCommand(strCommand, ConnectionSQL)
        Try
            ConnectionSQL.Open()
            Dim reader As MySqlDataReader = command.ExecuteReader()
            Do While reader.Read()

                ' Appends a blank row; ii then points at it, as long as the grid was empty before
                ' the load started.
                FilaVaciaHoldOn()
                Me.DataGridView1.Rows(ii).Cells(0).Value = reader.GetString(0)
                Me.DataGridView1.Rows(ii).Cells(1).Value = reader.GetDecimal(1)
                Me.DataGridView1.Rows(ii).Cells(2).Value = reader.GetDecimal(2)
                Me.DataGridView1.Rows(ii).Cells(3).Value = reader.GetString(3)
                Me.DataGridView1.Rows(ii).Cells(4).Value = reader.GetString(4)
                Me.DataGridView1.Rows(ii).Cells(5).Value = reader.GetString(5)
                Me.DataGridView1.Rows(ii).Cells(6).Value = reader.GetString(6)
                ii += 1

            Loop
        Catch ex As Exception
            Codigos.ShowError("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("ERROR " & strCommand & "->" & ex.Message, "", "")

            If ConnectionSQL.State = ConnectionState.Open Then
                ConnectionSQL.Close()
            End If
        End Try
        ' Runs whether or not the read failed, so the connection is closed and disposed on both
        ' paths.
        If ConnectionSQL.State = ConnectionState.Open Then
            ConnectionSQL.Close()
        End If
        ConnectionSQL.Dispose()
        command.Dispose()

        ' With no holds, nothing is selected and the selection fields keep whatever they already
        ' held.
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        DataGridView1.Rows(0).Selected = True

        ' FilaVaciaHoldOn left the current cell on row 0, so the first hold becomes the selection.
        ' In VB an empty string compares equal to Nothing, so a blank name is treated as no hold.
        If Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(0).Value <> Nothing Then
            Persona = Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(0).Value.ToString
            CreatedDate = Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(3).Value.ToString

            If Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(6).Value.ToString = "Yes" Then
                ISEcom = True
                ' Val reads the leading number, so "12.50" gives 12.5 and text that does not start
                ' with a digit gives 0.
                Total_tips = Val(Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(5).Value.ToString)
            Else
                ISEcom = False
                Total_tips = 0
            End If
            NORRELIX_Module.FormatAndDisplayReceipt(DatabaseSql.ObtenerHoldOnTexto(Persona), IMPRI, False)
        End If
    End Sub

    Private Sub FilaVaciaHoldOn()
        ' Placeholder with an empty name; CargarHoldOnes fills every cell right after adding it.
        Dim row As String() = New String() {"", Nothing, Nothing, Nothing, Nothing}
        Dim rows As Object() = New Object() {row}
        DataGridView1.Rows.Add(rows)
        ' Keeps the current cell at column 2 of the top row, which fixes CurrentRow at index 0
        ' when loading ends.
        Me.DataGridView1.CurrentCell = Me.DataGridView1.Item(2, 0)
        DataGridView1.FirstDisplayedScrollingRowIndex = 0
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If Me.DataGridView1.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Selected = True

        ' Same selection logic as the end of CargarHoldOnes; a change to one should be made in
        ' both.
        If Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(0).Value <> Nothing Then
            Persona = Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(0).Value.ToString
            CreatedDate = Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(3).Value.ToString

            If Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(6).Value.ToString = "Yes" Then
                ISEcom = True
                Total_tips = Val(Me.DataGridView1.Rows(Me.DataGridView1.CurrentRow.Index).Cells(5).Value.ToString)
            Else
                ISEcom = False
                Total_tips = 0
            End If

            NORRELIX_Module.FormatAndDisplayReceipt(DatabaseSql.ObtenerHoldOnTexto(Persona), IMPRI, False)
        End If
    End Sub

    Private Sub DOSplit()
        Dim F As New DiaHoldOnSplit
        Dim Index As Integer = 0
        F.HoldOnNameORI = Persona
        F.CreatedDate = CreatedDate

        If F.ShowDialog() = DialogResult.OK Then
            Dim Filas As Integer = DataGridView1.Rows.Count

            ' Removes rows from the top until none remain. CargarHoldOnes writes from index 0
            ' while appending rows at the end, so any leftover rows would be overwritten and blank
            ' rows would pile up below them.
            For Index = 1 To Filas
                DataGridView1.Rows.Remove(DataGridView1.Rows(0))
            Next

            CargarHoldOnes(Principal.IdCashier)
        End If
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click

        ' An ECOM hold can be taken only while the main sale grid is empty; other holds are
        ' accepted at once.
        If ISEcom Then
            If Principal.FormaVender.DataGridView1.Rows.Count > 0 Then
                Codigos.ShowError("You Can not Combine an ECOM Order with other Oder")
            Else

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        DOSplit()
    End Sub

    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click

        ' Sends the hold text to the receipt printer as a document without text adjustment; the
        ' settings must be in place before cmdPrint_Click.
        ControllerEpson.Print_TYPEReport = "DOC"
        ControllerEpson.AdjustText = False
        ControllerEpson.TEXT = DatabaseSql.ObtenerHoldOnTexto(Persona)
        ControllerEpson.cmdPrint_Click()
    End Sub

    ''' <summary>
    ''' The delete icon: deletes the selected hold after confirmation and lists the others (with
    ''' none left, OK returns no hold). BorrarHoldOn deletes the hold named by
    ''' Principal.ACTUALHOLDON, which gets its own value back afterwards.
    ''' </summary>
    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        Dim form As New DiaSeguro
        form.Label1.Text = DataBase.GetLabel("msg_delete_holdon", Nothing) & " " & Persona
        If form.ShowDialog = DialogResult.OK Then
            Dim holdActual As String = Principal.ACTUALHOLDON
            Principal.ACTUALHOLDON = Persona
            DatabaseSql.BorrarHoldOn(Persona)
            Principal.ACTUALHOLDON = holdActual
            ' Clearing first is needed for the same reason as in DOSplit. IMPRI is blanked because
            ' a reload that finds no holds leaves the preview as it was.
            DataGridView1.Rows.Clear()
            IMPRI.Text = ""
            Persona = Nothing
            CargarHoldOnes(Principal.IdCashier)
        End If
        form.Dispose()
    End Sub

    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub
End Class
