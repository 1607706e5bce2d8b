' A dialog that lists orders not yet sent to Revenu Québec and shows the details of the selected
' order. On load, and again after each send attempt, LoadDataIntoDataGridView rebuilds the grid
' from RevenueQuebec.GetPurchasesNotSentRevenueQuebec. It then opens the current row through
' CargarArchivo and passes "Yes" or "No" to DatabaseSql.LOG_RECORD_ONLINE_OFFLINE_MODE, depending
' on whether the grid is empty. CargarArchivo fills the receipt box, the QR picture and the
' transaction labels for one order number taken from the grid's first column.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports MySql.Data.Types
Imports Newtonsoft.Json
Imports SEV_Demo

Public Class DiaPendingRevenue

    Public NumeroOrden As Integer
    Public Text_to_print As String
    Public Max_numeroOrdern As String
    Public PurchaseOrder As Object

    Private Sub Dialog2_Load(sender As Object, e As EventArgs) Handles Me.Load

        TotalRounded.Text = "Factures tente à envoyer à Revenu Québec"
        ' The label looked up through DataBase.GetLabel replaces the fixed French text set just
        ' above.
        TotalRounded.Text = DataBase.GetLabel("mgb_bill_waiting_for_RQ", Nothing)

        LoadDataIntoDataGridView()

    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click


        ' ProcessDataGridViewRows sends and then reloads the grid, so the count checked next
        ' already reflects what is still pending.
        ProcessDataGridViewRows()

        If DataGridView1.Rows.Count = 0 Then
            Codigos.ShowMensaje(DataBase.GetLabel("msg_all_bills_sent", Nothing))
        End If

        ' Runs whether or not anything was sent or remains.
        Call RevenueQuebec.WebSRMErrorChecktoShow()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ProcessDataGridViewRows()
        ' Sending is skipped when the grid lists nothing pending.
        If (DataGridView1.Rows.Count > 0) Then
            RevenueQuebec.SendAllPenginOrdersToRevenueQuebec()
        End If

        LoadDataIntoDataGridView()
    End Sub

    Private Sub LoadDataIntoDataGridView()
        ' Get the purchases not yet sent from the database
        Dim purchasesNotSent As List(Of Dictionary(Of String, String)) = RevenueQuebec.GetPurchasesNotSentRevenueQuebec("asc")

        ' Create a DataTable to hold the data
        Dim dataTable As New DataTable()

        ' Add columns to the DataTable based on the keys of the first dictionary
        If purchasesNotSent.Count > 0 Then
            ' Columns come only from the first dictionary's keys, so every later dictionary is
            ' expected to use the same keys. An empty list leaves a table with no columns and an
            ' empty grid.
            For Each key As String In purchasesNotSent(0).Keys
                dataTable.Columns.Add(key)
            Next

            ' Add rows to the DataTable
            For Each purchase As Dictionary(Of String, String) In purchasesNotSent
                Dim row As DataRow = dataTable.NewRow()
                For Each key As String In purchase.Keys
                    row(key) = purchase(key)
                Next
                dataTable.Rows.Add(row)
            Next
        End If

        ' Bind the DataTable to the DataGridView
        DataGridView1.DataSource = dataTable

        ' Set some properties
        DataGridView1.AllowUserToAddRows = False

        ' With the placeholder new row disabled, Rows.Count counts only pending orders, which this
        ' check and the logging below depend on.
        If DataGridView1.Rows.Count > 0 Then

            If (DataGridView1.CurrentRow IsNot Nothing) Then
                If Not DataGridView1.CurrentRow.Cells(0).Value Is Nothing Then

                    If DataGridView1.CurrentRow.Cells(0).Value.ToString <> "" Then
                        ' The first column is read as the order number; CInt throws on a
                        ' non-numeric value.
                        CargarArchivo(CInt(DataGridView1.CurrentRow.Cells(0).Value.ToString))

                    End If
                End If
            End If
        End If


        If DataGridView1.Rows.Count = 0 Then
            Call DatabaseSql.LOG_RECORD_ONLINE_OFFLINE_MODE("Yes", "")
        Else
            Call DatabaseSql.LOG_RECORD_ONLINE_OFFLINE_MODE("No", "")
        End If
    End Sub

    ''' <summary>
    ''' The order number comes from the parameter; it is not stored in the NumeroOrden field.
    ''' </summary>
    Private Sub CargarArchivo(NumeroOrden As Integer)

        Try


            Quebec_NoTrans.ForeColor = Color.Lime
            Quebec_NoTrans.Text = ""
            Quebec_Date.Text = ""
            Quebec_NoLot.Text = ""
            Quebec_DateLOT.Text = ""


            PurchaseOrder = NORRELIX_Module.NORRELIX_GetOrderFromDB(NumeroOrden)

            If PurchaseOrder IsNot Nothing Then

                Text_to_print = PurchaseOrder("PrintText").ToString

                FormatAndDisplayReceipt(Text_to_print, RichTextBox1, True)

                ' Asume que 'idtrans' y 'idtrans_prefix' son conocidos y precargados
                Dim UpdatedRegistros_idtrans_version As String = ""

                ' A version of "0" adds no suffix, while version 2 adds "-2" to the QR file name.
                If PurchaseOrder("idtrans_version").ToString <> "0" Then
                    UpdatedRegistros_idtrans_version = "-" & PurchaseOrder("idtrans_version").ToString
                End If

                ' Generar folio_carga
                Dim folio_carga2 As String = PurchaseOrder("idtrans_prefix").ToString & LPAD2(PurchaseOrder("idtrans").ToString, 6, "0")
                ' For cashier 3, order 15, a padded folio F and version 2, the path ends in
                ' "3.15.CodeQR.TransactionF-2.PNG".
                Dim Identificador_Cajero As String = Principal.IdCashier & "." & NumeroOrden & "."

                ' Definir la ruta del archivo QR esperado
                Dim qrFilePath As String = Principal.ReceiptsQrPath & Identificador_Cajero & "CodeQR.Transaction" & folio_carga2 & UpdatedRegistros_idtrans_version & ".PNG"

                ' Limpiar QRPicture.Image antes de intentar cargar un nuevo archivo
                Dim oldQr As Image = QRPicture.Image
                ' The previous image is detached from the PictureBox before it is disposed, so the
                ' control never paints a disposed image.
                QRPicture.Image = Nothing
                If oldQr IsNot Nothing Then oldQr.Dispose()

                ' If no QR file exists, the picture stays empty.
                If IO.File.Exists(qrFilePath) Then
                    QRPicture.Image = Codigos.ImagenSinBloqueo(qrFilePath)
                End If

                Dim responsetrans As Dictionary(Of String, String) = DataBase.GetResponseTransaction(NumeroOrden)

                ' With no stored response, the labels keep the blank values set at the start of
                ' this method.
                If responsetrans.Count > 0 Then

                    Quebec_NoTrans.Text = If(responsetrans.Item("PsiNoTrans") Is Nothing, "null", responsetrans.Item("PsiNoTrans"))

                    ' An empty transaction number shows as an all-zero placeholder in red; a
                    ' missing one shows the text "null".
                    If Quebec_NoTrans.Text = "" Then
                        Quebec_NoTrans.Text = "0000-0000-0000-0000"
                        Quebec_NoTrans.ForeColor = Color.Red
                    End If

                    Quebec_Date.Text = If(responsetrans.Item("PsiDatTrans") Is Nothing, "null", responsetrans.Item("PsiDatTrans"))
                    Quebec_Date.Text = ControllerEpson.FormatDateTimeString(Quebec_Date.Text)

                    Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl

                    ' A missing value or the literal text "null" is shown as "N/A".
                    Quebec_NoLot.Text = If(responsetrans.Item("noLot") Is Nothing Or responsetrans.Item("noLot") = "null", "N/A", responsetrans.Item("noLot"))
                    Quebec_DateLOT.Text = ControllerEpson.FormatDateTimeString(responsetrans.Item("datLot"))

                End If

            Else

                ' When no order is found, the placeholder transaction number is shown in red and
                ' the receipt is cleared.
                QRPicture.Image = Nothing
                Quebec_NoTrans.Text = "0000-0000-0000-0000"
                Quebec_NoTrans.ForeColor = Color.Red
                Quebec_Date.Text = ""
                Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl

                RichTextBox1.Text = ""

            End If

        Catch ex As Exception
            ' Any failure is shown as a message, and labels filled before the error keep their new
            ' values.
            Codigos.ShowMensaje(ex.Message)
        End Try

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' The cell value is compared with "" and passed on without an explicit conversion, so it
        ' relies on an implicit conversion to Integer.
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Cells(0).Value <> "" Then
            CargarArchivo(DataGridView1.CurrentRow.Cells(0).Value)
        End If

    End Sub

End Class
