' Shows the receipt for one order. On load it fetches the order record for NumeroOrden into
' PurchaseOrder, and only then calls CargarArchivo, which reads everything from that record.
' CargarArchivo fills the text box, sets Text_to_print for the print handler, loads a QR image
' from disk and fills the Quebec fields from the stored transaction response. A restarted timer
' closes the dialog with OK, as ButtonX2 does, while ButtonX1 closes it with Cancel.
Imports System.Drawing.Text
Imports System.IO

Public Class DiaRecibo
    Public NumeroOrden As Integer  ' Número de orden recibido
    Public Text_to_print As String
    ' Variable for load the Order
    Public PurchaseOrder
    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PurchaseOrder = NORRELIX_GetOrderFromDB(NumeroOrden)
        CargarArchivo(NumeroOrden)
        ' Stopping before starting makes the countdown begin afresh each time the form loads.
        Timer1.Stop()
        Timer1.Start()

        If Principal.logo_print Then
            Logo.Image = Principal.LogoCompania.Image
        End If


    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Using printFont As New System.Drawing.Font("Lucida Console", 9.75, FontStyle.Regular)

            ' Dibujar la cadena de texto en el lienzo de impresión
            e.Graphics.DrawString(Text_to_print, printFont, Brushes.Blue, 100, 100)
        End Using


    End Sub
    Private Sub CargarArchivo(NumeroOrden As Integer)
        Try
            Text_to_print = PurchaseOrder("PrintText").ToString
            FormatAndDisplayReceipt(Text_to_print, RichTextBox1, True)

            Dim version As String = ""
            If PurchaseOrder("idtrans_version").ToString <> "0" Then
                version = "-" & PurchaseOrder("idtrans_version").ToString
            End If

            ' The QR file name joins cashier, order, prefix, transaction and version. For example,
            ' cashier 3, order 15, prefix "A" and version "2" give "3.15.CodeQR.TransactionA" plus
            ' the LPAD2 result, then "-2.PNG".
            Dim IdTransc As String = Principal.IdCashier.ToString & "." & NumeroOrden.ToString & "."
            Dim idtrans As String = PurchaseOrder("idtrans_prefix").ToString & LPAD2(CStr(PurchaseOrder("idtrans")), 6, "0")
            Dim nombreArchivo As String = Principal.ReceiptsQrPath & IdTransc & "CodeQR.Transaction" & idtrans & version & ".PNG"


            QRPicture.Image = Nothing
            ' If no file matches, the picture stays empty and no error is raised.
            If File.Exists(nombreArchivo) Then
                QRPicture.Image = Codigos.ImagenSinBloqueo(nombreArchivo)
            End If

            ' CARGAR DATA PSI
            Dim dr As Dictionary(Of String, String) = DataBase.GetResponseTransaction(CStr(NumeroOrden))
            If dr.Count > 0 Then

                Quebec_NoTrans.Text = If(dr("PsiNoTrans") Is Nothing, "null", dr("PsiNoTrans"))
                ' An empty PsiNoTrans is replaced by a zero placeholder shown in red.
                If Quebec_NoTrans.Text = "" Then
                    Quebec_NoTrans.Text = "0000-0000-0000-0000"
                    Quebec_NoTrans.ForeColor = Color.Red
                End If

                Quebec_Date.Text = If(dr("PsiDatTrans") Is Nothing, "null", dr("PsiDatTrans"))
                Quebec_Date.Text = ControllerEpson.FormatDateTimeString(Quebec_Date.Text)
                Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl

                Dim noLot As String
                ' A missing lot number and the text "null" both show as "N/A".
                If dr("noLot") Is Nothing Or dr("noLot") = "null" Then
                    noLot = "N/A"
                Else
                    noLot = dr("noLot")
                End If
                Quebec_NoLot.Text = noLot
                Quebec_DateLOT.Text = ControllerEpson.FormatDateTimeString(dr("datLot"))

            End If

        Catch ex As Exception
            ' Any failure shows only its message, and the fields already filled keep their values.
            ShowMensaje(ex.Message)
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' When the timer fires, the dialog closes with OK, the same as ButtonX2.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
