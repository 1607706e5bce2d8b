Imports System.IO

Public Class DiaPendingTempBills
    Public NumeroOrden As Integer
    Public Text_to_print As String
    Public Max_numeroOrdern As String


    ' Form Load Event to initialize DataGridView
    Private Sub Dialog2_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataIntoDataGridView()
    End Sub

    ' ButtonX2 Click Event for processing
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        ProcessDataGridViewRows()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ProcessDataGridViewRows()
        ' Initialize the ProgressBar
        Progreso.Maximum = DataGridView1.Rows.Count
        ' Only rows with a non-empty IdPurchase advance the bar, so it can stop short of Maximum.
        ' With no rows, Maximum is 0 and the loop does nothing.
        Progreso.Value = 0  ' Start with 0% complete
        Progreso.Step = 1   ' Increment by 1 for each row processed

        ' Loop through the rows of the DataGridView
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Check if the IdPurchase value is not DBNull and not an empty string
            If Not IsDBNull(row.Cells("IdPurchase").Value) AndAlso Not String.IsNullOrEmpty(row.Cells("IdPurchase").Value.ToString()) Then
                ' Get the IdPurchase value
                Dim idPurchase As String = row.Cells("IdPurchase").Value.ToString()

                ' Show the current IdPurchase value in the progress bar
                Progreso.Text = "Sending bill " & idPurchase

                ' Increment the ProgressBar value after processing each row
                Progreso.Value += 1

                ' Update the Status Code and Status Description columns
                row.Cells("StatusCode").Value = "200"
                row.Cells("StatusDescription").Value = "OK"

            End If
        Next
        ' Reloading rebuilds the grid from GetTempPurchases, so the StatusCode and
        ' StatusDescription values set in the cells above are replaced by whatever that call
        ' returns.
        LoadDataIntoDataGridView()
    End Sub
    Private Sub LoadDataIntoDataGridView()
        ' Retrieve the list of temporary purchases
        Dim tempPurchases As List(Of Dictionary(Of String, String)) = DataBase.GetTempPurchases()

        ' Create a DataTable to convert the List to a DataGridView-compatible format
        Dim dt As New DataTable

        ' Check if tempPurchases is not empty
        If tempPurchases.Count > 0 Then
            ' Define columns based on the keys from the first dictionary entry
            For Each key As String In tempPurchases(0).Keys
                dt.Columns.Add(key)
            Next

            ' Add rows from the list to the DataTable
            For Each purchaseEntry As Dictionary(Of String, String) In tempPurchases
                Dim row As DataRow = dt.NewRow
                For Each key As String In purchaseEntry.Keys
                    ' Columns come only from the first entry's keys. A later entry with an extra
                    ' key throws here, and a missing key leaves that cell DBNull.
                    row(key) = purchaseEntry(key)
                Next
                dt.Rows.Add(row)
            Next
        End If

        ' Set the DataSource of DataGridView1 to the DataTable
        DataGridView1.DataSource = dt

        ' Optionally set DataGridView properties to improve the display of data
        DataGridView1.AllowUserToAddRows = False

        ' Automatically select the first row and load its data
        If DataGridView1.Rows.Count > 0 Then
            ' LoadBillInfo reads CurrentRow, not the selection, so row 0 is shown only if it is
            ' also the current row.
            DataGridView1.Rows(0).Selected = True
            LoadBillInfo()  ' Call the function to load the bill info for the first row
        End If
    End Sub

    Private Sub LoadBillInfo()
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentCell IsNot Nothing Then
            Try
                ' Assume that the first column contains the ID_Orden or NumeroOrden
                Dim currentRow As DataGridViewRow = DataGridView1.CurrentRow
                ' A non-numeric or DBNull first cell makes Convert.ToInt32 throw, which lands in
                ' the Catch and its message box.
                Dim numeroOrden As Integer = Convert.ToInt32(currentRow.Cells(0).Value)

                ' Call CargarArchivo with the selected ID_Orden
                CargarArchivo(numeroOrden)
            Catch ex As Exception
                ' Handle any errors that may occur when loading the data
                MessageBox.Show("Invalid data selected. Please check the row values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' Inform the user that no valid row is selected
            MessageBox.Show("Please select a valid row.", "Selection Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    ' DataGridView CellClick event to load bill info when a row is clicked
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        LoadBillInfo()
    End Sub

    Private Sub CargarArchivo(NumeroOrden As Integer)
        Try
            ' Clear UI elements before loading new data
            Quebec_NoTrans.Text = ""
            ' Quebec_IDAPPRL is not cleared here, so when the QR file or the transaction is
            ' missing it keeps the previous receipt's value.
            Quebec_Date.Text = ""

            ' Fetch order details from the database based on the selected NumeroOrden
            Dim orderDetails As Object = NORRELIX_Module.NORRELIX_GetOrderFromDB(NumeroOrden)

            ' Check if the order details are not null
            If orderDetails IsNot Nothing Then
                ' Extract the PrintText from the order details
                Text_to_print = orderDetails("PrintText").ToString()

                ' Format and display the receipt text in the RichTextBox
                NORRELIX_Module.FormatAndDisplayReceipt(Text_to_print, RichTextBox1, True)

                ' Create the transaction pattern to locate the appropriate QR code file
                Dim transactionPattern As String = Principal.IdCashier & "." & NumeroOrden.ToString() & "."
                ' The QR file is found only by this name: cashier id, order number, then the
                ' idtrans value passed through LPAD2 with 6 and "0", ending in ".PNG".
                Dim qrCodePath As String = Principal.ReceiptsQrPath & transactionPattern & "CodeQR.Transaction" & LPAD2(orderDetails("idtrans").ToString(), 6, "0") & ".PNG"

                ' Clear any previously loaded QR image
                If QRPicture.Image IsNot Nothing Then QRPicture.Image.Dispose()
                QRPicture.Image = Nothing

                ' Check if the QR code file exists and load it into the PictureBox if found
                If File.Exists(qrCodePath) Then
                    ' The image is copied so the file is not held open, and the previous one
                    ' is disposed above before being replaced.
                    QRPicture.Image = Codigos.ImagenSinBloqueo(qrCodePath)

                    ' Retrieve the transaction details for Revenue Quebec
                    Dim transaction As Dictionary(Of String, String) = DataBase.GetResponseTransaction(NumeroOrden)

                    ' If transaction details are found, update the corresponding UI elements
                    If transaction.Count > 0 Then
                        ' If() only covers a Nothing value. A missing PsiNoTrans or PsiDatTrans
                        ' key throws KeyNotFoundException, which goes to the Catch below.
                        Quebec_NoTrans.Text = If(transaction("PsiNoTrans"), "null")
                        Quebec_Date.Text = If(transaction("PsiDatTrans"), "null")
                        Quebec_Date.Text = ControllerEpson.FormatDateTimeString(Quebec_Date.Text)
                        Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
                    End If
                End If
            Else
                ' If no order details are found, clear the UI elements
                If QRPicture.Image IsNot Nothing Then QRPicture.Image.Dispose()
                QRPicture.Image = Nothing
                Quebec_NoTrans.Text = ""
                Quebec_Date.Text = ""
                Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
                RichTextBox1.Text = ""
            End If
        Catch ex As Exception
            ShowMensaje(ex.Message)
        End Try
    End Sub
End Class
