' Lists the cashier's stored user reports in a grid and shows the selected one as formatted
' receipt text, with its QR image and Revenu Québec fields. It can also create, send and print a
' new report for a chosen year. On load the year combo is filled, then the grid is built, and
' building the grid displays its current row through CargarArchivo. The UserReport field holds
' whichever report was loaded last, and both print paths hand it to ControllerEpson, so a print
' reflects the last displayed or generated report.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO

Public Class DiaUserReport

    Public IDREPORT As Integer
    ''' <summary>
    ''' Holds the raw line1 text of the last loaded report, which is passed to the receipt
    ''' formatter.
    ''' </summary>
    Public Text_to_print As String

    ''' <summary>
    ''' Declared as Object and read by string key through late binding; set by CargarArchivo and by
    ''' the generate button, and read by the print button.
    ''' </summary>
    Public UserReport As Object
    Public SelectedYear As Integer

    Private Sub Dialog2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddYearsToCOmbo()

        If Principal.NORRELIX_TrainingMode Then Me.BackColor = Color.Red

        RichTextBox1.ZoomFactor = 1.6
        Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
        LoadDataIntoDataGridView()
    End Sub

    ''' <summary>
    ''' For a current year Y, the combo holds Y-2, Y-1 and Y, with Y preselected and copied into
    ''' SelectedYear.
    ''' </summary>
    Private Sub AddYearsToCOmbo()

        ' Get the current year
        Dim currentYear As Integer = DateTime.Now.Year

        ' Clear the existing items in the combobox
        ComboBox1.Items.Clear()

        ' Add the two previous years and the current year to the combobox
        For year As Integer = currentYear - 2 To currentYear
            ComboBox1.Items.Add(year)
        Next
        ComboBox1.SelectedItem = currentYear
        SelectedYear = currentYear

        ' DropDownList stops free typing, so SelectedItem is one of the added years when the
        ' generate button converts it with Convert.ToInt32.
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' <summary>
    ''' Columns come only from the first row's keys, so every row must share those keys or assigning
    ''' newRow(key) fails. With no rows, an empty table with no columns is bound.
    ''' </summary>
    Private Sub LoadDataIntoDataGridView()
        ' Retrieve data from the database
        Dim rows As List(Of Dictionary(Of String, String)) = NORRELIX_Module.NORRELIX_GetAllUSerReportsFromDB()

        ' Create a new DataTable to hold the data
        Dim table As New DataTable()

        ' Define the columns based on the dictionary keys from the first row
        If rows.Count > 0 Then
            For Each key In rows(0).Keys
                table.Columns.Add(key)
            Next

            ' Populate the DataTable with data
            For Each row In rows
                Dim newRow As DataRow = table.NewRow()
                For Each key In row.Keys
                    newRow(key) = row(key)
                Next
                table.Rows.Add(newRow)
            Next
        End If

        ' Set the DataTable as the DataSource for the DataGridView
        DataGridView1.DataSource = table
        ' Without this, the blank new-row placeholder would count in Rows.Count and could become
        ' CurrentRow.
        DataGridView1.AllowUserToAddRows = False

        'FAI EL PRIMER RAPPORT DE LANNEE ACTUELLE
        If DataGridView1.Rows.Count > 0 _
            AndAlso DataGridView1.CurrentRow IsNot Nothing _
            AndAlso DataGridView1.CurrentRow.Cells(0).Value IsNot Nothing _
            AndAlso DataGridView1.CurrentRow.Cells(0).Value.ToString <> "" Then
            ' The first-column string is converted to the Integer parameter of CargarArchivo at
            ' the call.
            CargarArchivo(DataGridView1.CurrentRow.Cells(0).Value.ToString)
        End If


    End Sub

    ''' <summary>
    ''' Resets colours and labels, then fills the text, QR and Revenu Québec fields from the stored
    ''' report; any exception is shown as a message instead of propagating.
    ''' </summary>
    Private Sub CargarArchivo(ByVal IDREPORT As Integer)
        Try

            Quebec_NoTrans.ForeColor = Color.Lime
            Quebec_NoTrans.Text = ""
            Quebec_Date.Text = ""
            RichTextBox1.BackColor = Color.White
            Panel1.BackColor = Color.White
            Panel4.BackColor = Color.White

            Dim rseNUM As String = ""
            UserReport = NORRELIX_Module.NORRELIX_GetUSerReportFromDB(IDREPORT)
            If UserReport IsNot Nothing Then

                rseNUM = IDREPORT

                Dim linea1 As String = UserReport("line1").ToString

                Text_to_print = linea1

                NORRELIX_Module.FormatAndDisplayReceipt(Text_to_print, RichTextBox1, True)

                'LA BASE
                rseNUM = 1

                'QR ORIGINAL
                Dim baseName As String = ""
                baseName = Principal.IdCashier & "." & IDREPORT & "."
                ' For example, cashier 7 and report 12 give ReceiptsQrPath followed by
                ' "7.12.CodeQR.RapportUtilisateur.PNG".
                Dim defaultImagePath As String = Principal.ReceiptsQrPath & baseName & "CodeQR.RapportUtilisateur.PNG"

                ' The old image is detached and disposed before replacement because Image.FromFile
                ' keeps its file open while the image lives.
                Dim previousImage As Image = QRPicture.Image
                QRPicture.Image = Nothing
                If previousImage IsNot Nothing Then previousImage.Dispose()
                If System.IO.File.Exists(defaultImagePath) Then
                    QRPicture.Image = Image.FromFile(defaultImagePath)
                End If

                ' A non-empty StatusCode shows NoDoc, or a grey placeholder if NoDoc is empty.
                ' Otherwise the placeholder ends up red with date "N/A", because the later
                ' ForeColor overrides the grey.
                If UserReport("StatusCode").ToString <> "" Then
                    Quebec_NoTrans.Text = If(UserReport("NoDoc").ToString Is Nothing, "null", UserReport("NoDoc").ToString)
                    If Quebec_NoTrans.Text = "" Then
                        Quebec_NoTrans.Text = "0000-0000-0000-0000"
                        Quebec_NoTrans.ForeColor = Color.LightGray
                    End If
                    Quebec_Date.Text = ControllerEpson.FormatDateTimeString(UserReport("report_created_at").ToString)
                    Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
                Else
                    Quebec_NoTrans.Text = "0000-0000-0000-0000"
                    Quebec_NoTrans.ForeColor = Color.LightGray


                    Quebec_Date.Text = "N/A"
                    Quebec_NoTrans.ForeColor = Color.Red
                End If


            Else
                ' No report was found for this id, so the text, QR and number are cleared to
                ' placeholders.
                QRPicture.Image = Nothing
                Quebec_NoTrans.Text = "0000-0000-0000-0000"
                Quebec_NoTrans.ForeColor = Color.LightGray

                Quebec_Date.Text = ""
                Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
                RichTextBox1.Text = ""
            End If
        Catch ex As Exception
            Codigos.ShowMensaje(ex.Message)
        End Try
    End Sub



    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Generates a report for the chosen year only if that year has transactions. It then reloads
    ''' the grid, takes the highest report id for the cashier, sends that report, prints it and
    ''' reloads again so the grid reflects the send.
    ''' </summary>
    Private Sub REFUND_PARTIAL_Click(sender As Object, e As EventArgs) Handles REFUND_PARTIAL.Click

        ' Update SelectedYear with the value from ComboBox1
        SelectedYear = Convert.ToInt32(ComboBox1.SelectedItem)

        Dim transCount As Boolean = False

        ' The database function returns a transaction count for this cashier and year; only a
        ' value above zero lets generation proceed.
        Dim sql As String = " select NORRELIX_COUNT_TRANSACTION_PER_YEAR(" & Principal.IdCashier & ", " & SelectedYear & ")"
        transCount = DatabaseSql.ExecuteFunctionDouble(sql) > 0

        If transCount Then
            ' Call NORRELIX_USER_REPORTS with the selected year
            NORRELIX_Module.NORRELIX_USER_REPORTS(SelectedYear)

            ' Reload the reports
            LoadDataIntoDataGridView()

            If DataGridView1.Rows.Count > 0 Then

                ' The first row's id is immediately replaced by the cashier's maximum report id,
                ' which is taken as the one just created.
                Dim SELECTED_ROW As Integer = DataGridView1.Rows(0).Cells(0).Value.ToString

                ' Prendre le maximum
                SELECTED_ROW = DatabaseSql.ExecuteFunctionDouble("Select Max(id) from pos_user_reports where idcashier=" & Principal.IdCashier.ToString)

                If SELECTED_ROW <> 0 And SELECTED_ROW <> 0 Then
                    UserReport = NORRELIX_Module.NORRELIX_GetUSerReportFromDB(SELECTED_ROW)

                    ' Sending happens before printing, and the grid is reloaded afterwards so the
                    ' new row's stored fields are shown.
                    RevenueQuebec.NORRELIX_SEND_USER_REPORT_WEBSRM(SELECTED_ROW)

                    'Print UserReport
                    ControllerEpson.UserReport = UserReport
                    ControllerEpson.Print_TYPEReport = "DOCRUT"
                    ControllerEpson.cmdPrint_Click()
                    'UPDATE
                    LoadDataIntoDataGridView()
                End If

            End If
        Else
            Codigos.ShowMensaje("Il n'y a pas de données pour l'année : " & SelectedYear)
        End If


    End Sub


    ''' <summary>
    ''' Bound to both CellContentClick and CellClick, so clicking a cell's content can load the same
    ''' report twice.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick, DataGridView1.CellClick
        ' Check if any rows exist in the DataGridView
        If DataGridView1.Rows.Count > 0 _
                AndAlso DataGridView1.CurrentRow IsNot Nothing _
                AndAlso DataGridView1.CurrentRow.Cells(0).Value IsNot Nothing _
                AndAlso DataGridView1.CurrentRow.Cells(0).Value.ToString <> "" Then

            CargarArchivo(DataGridView1.CurrentRow.Cells(0).Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Reprints whatever UserReport holds, which is the report shown last, or Nothing if no report
    ''' was loaded.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click

        ControllerEpson.UserReport = UserReport
        ControllerEpson.Print_TYPEReport = "DOCRUT"


        ControllerEpson.cmdPrint_Click()

    End Sub
End Class
