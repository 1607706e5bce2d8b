' Prints receipts, user reports and plain text documents on the configured Windows printer through
' a PrintDocument, and watches printer status through the imported StatusAPI. cmdPrint_Click or
' cmdPrint_Click2 loads the text to print into the shared StringReader SR and calls Print. Each
' PrintPage event then reaches pdPrint_Print, which picks a page layout from Print_TYPEReport and
' keeps reading SR from where the previous page stopped. The caller must set Print_TYPEReport,
' PurchaseOrder, UserReport or TEXT before printing, because the click routines and the page
' handlers both read them. StatusMonitoring records the last status bits, and DisplayStatusMessage
' turns those bits into a warning box.
Imports System.Drawing
Imports System.IO
Imports com.epson.pos.driver

Module ControllerEpson

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on pdPrint_Print is attached again to each
    ''' new PrintDocument that the click routines assign here.
    ''' </summary>
    Private WithEvents pdPrint As Printing.PrintDocument
    ''' <summary>
    ''' Set by StatusMonitoring once the printer reports either success or an error.
    ''' </summary>
    Private isFinish As Boolean
    ''' <summary>
    ''' Set by StatusMonitoring only for the error bits, not for success.
    ''' </summary>
    Private cancelErr As Boolean
    ''' <summary>
    ''' Last status value from StatusMonitoring; DisplayStatusMessage reads it to choose which
    ''' warning to show.
    ''' </summary>
    Private printStatus As ASB
    Dim PRINTER_NAME As Object = Principal.PrinterName
    ''' <summary>
    ''' Its StatusCallback event is wired to StatusMonitoring in cmdPrint_Click.
    ''' </summary>
    Private m_objAPI As New StatusAPI
    ''' <summary>
    ''' Shared by the click routines and the page handlers; its read position carries over between
    ''' PrintPage calls, and that is how a long text continues on the next page.
    ''' </summary>
    Private SR As StringReader

    ''' <summary>
    ''' Late-bound row indexed by column name, for example idpurchase, PrintText, modImpr,
    ''' typepayment, status, idtrans and idtrans_version; a missing column fails at run time.
    ''' </summary>
    Public PurchaseOrder As Object
    ''' <summary>
    ''' Report row that the DOCRUT path reads: id feeds the document name and the QR file name, and
    ''' line1 holds the text to print.
    ''' </summary>
    Public UserReport As Object

    ''' <summary>
    ''' Bill-only print path: unlike cmdPrint_Click, it checks the printer settings first, always
    ''' prints PurchaseOrder's PrintText, and neither wires the status callback nor closes SR
    ''' afterwards.
    ''' </summary>
    Sub cmdPrint_Click2()

        pdPrint = New Printing.PrintDocument
        pdPrint.PrinterSettings.PrinterName = Principal.PrinterName
        ' The logo flag is refreshed before every job because the page handler clears it after the
        ' logo's first drawing.
        ImprimirLOGO = Principal.logo_print
        If pdPrint.PrinterSettings.IsValid Then
            ' Whether the bill layout is used still depends on Print_TYPEReport, because
            ' pdPrint_Print dispatches on that field and not on the routine that started the job.
            pdPrint.DocumentName = "Bill-" & PurchaseOrder("idpurchase").ToString
            SR = New StringReader(PurchaseOrder("PrintText").ToString)
            Try
                ' Print errors and an invalid printer name both produce a
                ' message.
                pdPrint.Print()
            Catch ex As Exception
                MessageBox.Show("An error occurred while printing: " & ex.Message, "Print Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Printer is not available.", "NORRELIX NORROLIO", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' True only until the first page draws the logo; each page handler clears it, so the logo
    ''' appears on page one only.
    ''' </summary>
    Dim ImprimirLOGO As Boolean = False

    ''' <summary>
    ''' Main print entry: picks the text source from Print_TYPEReport, prints synchronously, and
    ''' releases SR once every page has been produced.
    ''' </summary>
    Sub cmdPrint_Click()
        ' Removing before adding keeps exactly one subscription, even though this routine runs
        ' once per print job.
        RemoveHandler m_objAPI.StatusCallback, AddressOf StatusMonitoring
        AddHandler m_objAPI.StatusCallback, AddressOf StatusMonitoring
        pdPrint = New Printing.PrintDocument
        pdPrint.PrinterSettings.PrinterName = Principal.PrinterName

        ' DOCRUT prints the report's line1, DOC prints TEXT, and BILL prints the bill text; if no
        ' branch matches, SR is still Nothing from the previous job's Finally block, and the page
        ' handler's read then fails inside its Try and shows an error box.
        If Print_TYPEReport = "DOCRUT" Then
            pdPrint.DocumentName = "DocRut-" & UserReport("id").ToString
            SR = New StringReader(UserReport("line1").ToString)
        ElseIf Print_TYPEReport = "DOC" And TEXT <> "" Then
            pdPrint.DocumentName = "RegDoc-" & TimeOfDay.ToShortTimeString
            SR = New StringReader(TEXT.ToString)
            ' TEXT is emptied once captured, so a second DOC job with no new text skips this
            ' branch.
            TEXT = ""
        ElseIf Print_TYPEReport = "BILL" Then
            pdPrint.DocumentName = "Bill-" & PurchaseOrder("idpurchase").ToString
            SR = New StringReader(PurchaseOrder("PrintText").ToString)
        End If

        ' Set after SR is chosen but before Print, since the first PrintPage call reads it.
        ImprimirLOGO = Principal.logo_print
        Try
            pdPrint.Print()
        Catch ex As Exception
            MessageBox.Show("An error occurred while printing: " & ex.Message, "Print Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' PrintDocument.Print returns only after the last page, so closing here cannot cut a
            ' job short; setting SR to Nothing also keeps the next job from reusing an exhausted
            ' reader.
            If SR IsNot Nothing Then
                SR.Close()
                SR = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Body text for DOC jobs; cmdPrint_Click clears it after reading it.
    ''' </summary>
    Public TEXT As String = ""

    ''' <summary>
    ''' An untyped module-level value that pdPrint_PrintREGDOC passes as the second argument to
    ''' GetFontToUsePrintFormat; the other two handlers declare a local of the same name and pass
    ''' True instead.
    ''' </summary>
    Public AdjustText = True
    ''' <summary>
    ''' Accepted values are DOCRUT, DOC and BILL; both cmdPrint_Click and pdPrint_Print branch on
    ''' it.
    ''' </summary>
    Public Print_TYPEReport As String = "BILL"
    Private LinePrinted As Integer = 1

    ''' <summary>
    ''' Handles every page of every job and sends the page to the layout for Print_TYPEReport; the
    ''' BILL layout is inline here and writes up to 50 body lines, then fiscal banners, a QR image
    ''' and a trailer on the last page.
    ''' </summary>
    Public Sub pdPrint_Print(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles pdPrint.PrintPage

        If Print_TYPEReport = "DOCRUT" Then
            ' The type goes back to BILL once the last report page is drawn, so a later print that
            ' does not set the type again prints a bill.
            pdPrint_PrintDOC_RUT(sender, e)
            If Not e.HasMorePages Then Print_TYPEReport = "BILL"
            Exit Sub
        ElseIf Print_TYPEReport = "DOC" Then
            ' The DOC type is not reset after printing, so it stays in force until a caller
            ' changes it.
            pdPrint_PrintREGDOC(sender, e) : Exit Sub
        ElseIf Print_TYPEReport = "BILL" Then
            ' TextVersion becomes a suffix such as -2 when the transaction has a nonzero version;
            ' it is used only in the QR file name.
            Dim TextVersion As String = ""
            Dim IsTransOnline As Boolean = False
            ' Online status from the order itself; it can force the online trailer even when no
            ' stored response reports success.
            If PurchaseOrder("SentToRevenueQuebec").ToString = "Yes" Then
                IsTransOnline = True
            End If
            If PurchaseOrder("idtrans_version").ToString <> 0 Then
                TextVersion = "-" & PurchaseOrder("idtrans_version").ToString
            End If
            Dim AdjustText = ""

            ' Font for an empty line; its height is used later as the step between banner lines,
            ' whatever font each banner uses.
            Dim UseFontSize = GetFontToUsePrintFormat(AdjustText, True)
            Dim font = UseFontSize
            ' From here on, drawing coordinates and font heights are in points.
            e.Graphics.PageUnit = GraphicsUnit.Point
            Dim rect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
            Dim YPositon As Single = rect.Top
            Dim x_position As Integer = 0
            Dim y_position As Integer = 0

            If ImprimirLOGO = True Then

                If Principal.LogoCompania IsNot Nothing AndAlso Principal.LogoCompania.Image IsNot Nothing Then
                    x_position = Principal.logo_print_x_position
                    y_position = Principal.logo_print_y_position
                    e.Graphics.DrawImage(Principal.LogoCompania.Image, x_position, y_position, Principal.logo_print_width, Principal.logo_print_height)
                    ' The body starts 10 units below the logo's height, counted from the page top
                    ' rather than from logo_print_y_position.
                    y_position = Principal.logo_print_height + 10
                    ImprimirLOGO = False
                Else
                    MessageBox.Show("The logo image is invalid or not set.")
                End If

            End If


            Dim CharsHeight As Integer = font.GetHeight(e.Graphics)
            Dim counter As Integer = 0
            Dim line As String = Nothing
            Dim countlines As Single = e.MarginBounds.Height / font.GetHeight(e.Graphics)
            countlines = 60
            ' Only this last assignment matters: each page holds at most 50 lines from SR,
            ' whatever the margin height.
            countlines = 50
            Dim strTIMEDTRANS As String
            ' The trailer shows utc_websrm only when it differs from utc; when both are equal it
            ' shows an empty time.
            strTIMEDTRANS = PurchaseOrder("utc").ToString
            If strTIMEDTRANS <> PurchaseOrder("utc_websrm").ToString Then
                strTIMEDTRANS = PurchaseOrder("utc_websrm").ToString
            Else
                strTIMEDTRANS = ""
            End If
            Try
                counter = 0
                x_position = 1
                ' Each line gets its own font from its text, so the line step follows the height
                ' of the line just drawn.
                While SR.Peek >= 0 And counter < countlines
                    line = SR.ReadLine
                    If line Is Nothing Then Exit While
                    AdjustText = line
                    font = GetFontToUsePrintFormat(AdjustText, True)
                    CharsHeight = font.GetHeight(e.Graphics)
                    x_position = 1
                    e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                    y_position += CharsHeight
                    counter += 1
                End While
                ' A provisional flag; it is replaced below when the page filled up or when the
                ' trailer is drawn.
                If SR.Peek < 0 Then
                    e.HasMorePages = False
                Else
                    e.HasMorePages = True
                End If
                ' Banners and trailer lines advance by the base font height, not by the height of
                ' their own font.
                CharsHeight = UseFontSize.GetHeight(e.Graphics)
                ' The trailer is drawn only on a page that ended short of 50 lines; a body of
                ' exactly 50 lines therefore fills page one and puts the trailer on a second page
                ' that reads no body lines.
                If counter >= countlines Then
                    e.HasMorePages = True
                Else


                    Dim idpurchase As String = PurchaseOrder("idpurchase").ToString
                    ' Stored response for this purchase, indexed by field name; an empty result
                    ' leaves every value below at its default.
                    Dim responseTransaction = DataBase.GetResponseTransaction(idpurchase)
                    Dim NoTrans As String = ""
                    Dim PsiNoTrans As String = ""
                    Dim PsiDatTrans As String = ""
                    Dim datLot As String = ""
                    Dim noLot As String = ""
                    ' With no stored response, StatusCode stays "null" and StatusDescription stays
                    ' Nothing, which compares as an empty string, so only IsTransOnline can select
                    ' the online trailer.
                    Dim StatusCode As String = "null"
                    Dim StatusDescription As String

                    If responseTransaction.Count > 0 Then
                        Console.WriteLine("ProchainCasEssai: " & responseTransaction("ProchainCasEssai"))
                        Console.WriteLine("NoTrans: " & responseTransaction("NoTrans"))
                        Console.WriteLine("PsiNoTrans: " & responseTransaction("PsiNoTrans"))
                        Console.WriteLine("PsiDatTrans: " & responseTransaction("PsiDatTrans"))
                        Console.WriteLine("datLot: " & If(responseTransaction("datLot") Is Nothing, "null", responseTransaction("datLot")))
                        Console.WriteLine("noLot: " & If(responseTransaction("noLot") Is Nothing, "null", responseTransaction("noLot")))

                        ' Each missing field becomes the text "null", so the concatenations later
                        ' on never meet Nothing.
                        NoTrans = If(responseTransaction("NoTrans") Is Nothing, "null", responseTransaction("NoTrans"))
                        PsiNoTrans = If(responseTransaction("PsiNoTrans") Is Nothing, "null", responseTransaction("PsiNoTrans"))
                        PsiDatTrans = If(responseTransaction("PsiDatTrans") Is Nothing, "null", responseTransaction("PsiDatTrans"))
                        datLot = If(responseTransaction("datLot") Is Nothing, "null", responseTransaction("datLot"))
                        noLot = If(responseTransaction("noLot") Is Nothing, "null", responseTransaction("noLot"))

                        StatusCode = If(responseTransaction("StatusCode") Is Nothing, "null", responseTransaction("StatusCode"))
                        StatusDescription = If(responseTransaction("StatusDescription") Is Nothing, "null", responseTransaction("StatusDescription"))


                    Else
                        Console.WriteLine("No data found.")
                    End If


                    ' Two blank lines separate the body from the banners.
                    e.Graphics.DrawString(" ", UseFontSize, Brushes.Black, x_position, y_position, New StringFormat())
                    y_position += CharsHeight
                    counter += 1
                    e.Graphics.DrawString(" ", UseFontSize, Brushes.Black, x_position, y_position, New StringFormat())
                    y_position += CharsHeight
                    counter += 1
                    AdjustText = ""
                    ' Training mode adds two training banners, then the same print-mode banners as
                    ' an ordinary receipt, without the partial-refund rules.
                    If PurchaseOrder("training_mode").ToString = "Yes" Then
                        AdjustText = "##RMC##*** DOCUMENT DE FORMATION ***"
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        ' Each banner advances twice the base line height.
                        y_position += CharsHeight * 2
                        counter += 1
                        AdjustText = "##JMC##NE PAS REMETTRE AU CLIENT"
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        counter += 1
                        If PurchaseOrder("modImpr").ToString = "DUP" Then

                            AdjustText = "##RMC##*** COPIE DU COMMERÇANT ***"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If

                        If PurchaseOrder("modImpr").ToString = "RPR" Then

                            AdjustText = "##RMC##REPRODUCTION"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                        If PurchaseOrder("modImpr").ToString = "ANN" Then
                            AdjustText = "##RMC##NOTE DE CRÉDIT"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                        ' The payment line applies to reproductions, duplicates and FAC prints
                        ' alike, and reads received unless typepayment is NONE.
                        If {"RPR", "DUP", "FAC"}.Contains(PurchaseOrder("modImpr").ToString) Then

                            If PurchaseOrder("typepayment").ToString <> "NONE" Then
                                AdjustText = "##RMC##PAIEMENT REÇU"
                            Else
                                AdjustText = "##RMC##PAIEMENT NON REÇU"
                            End If
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                        ' Marks a FAC print of a transaction whose version is not 0.
                        If PurchaseOrder("idtrans_version").ToString <> "0" And PurchaseOrder("modImpr").ToString = "FAC" Then

                            AdjustText = "##RMC##Facture corrigée"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                    ElseIf PurchaseOrder("typepayment").ToString = "TMPRECEIPT" Then

                        ' A TMPRECEIPT payment gets this single banner and none of the print-mode
                        ' banners.
                        AdjustText = "##RMC##FACTURE ORIGINALE"
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        counter += 1
                    Else
                        ' Ordinary receipts: a duplicate gets two banners, a reproduction one, and
                        ' a cancellation or a partial refund gets the credit-note banner.
                        If PurchaseOrder("modImpr").ToString = "DUP" Then
                            AdjustText = "##RMC##*** COPIE DU COMMERÇANT ***"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                            AdjustText = "##RMC##NE PAS REMETTRE AU CLIENT"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                        If PurchaseOrder("modImpr").ToString = "RPR" Then

                            AdjustText = "##RMC##REPRODUCTION"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                        If PurchaseOrder("modImpr").ToString = "ANN" Or PurchaseOrder("status").ToString = "PARTIAL-REFUND" Then

                            AdjustText = "##RMC##NOTE DE CRÉDIT"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                        If {"RPR", "DUP", "FAC"}.Contains(PurchaseOrder("modImpr").ToString) Then

                            If PurchaseOrder("typepayment").ToString <> "NONE" Then
                                AdjustText = "##RMC##PAIEMENT REÇU"
                            Else
                                AdjustText = "##RMC##PAIEMENT NON REÇU"
                            End If
                            ' On a partial refund the payment line is computed but not drawn, and
                            ' the corrected-invoice banner below is skipped too.
                            If Not PurchaseOrder("status").ToString = "PARTIAL-REFUND" Then
                                font = GetFontToUsePrintFormat(AdjustText, True)
                                e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                                y_position += CharsHeight * 2
                                counter += 1
                            End If

                        End If
                        If PurchaseOrder("idtrans_version").ToString <> "0" And PurchaseOrder("modImpr").ToString = "FAC" And Not PurchaseOrder("status").ToString = "PARTIAL-REFUND" Then

                            AdjustText = "##RMC##Facture corrigée"
                            font = GetFontToUsePrintFormat(AdjustText, True)
                            e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                            y_position += CharsHeight * 2
                            counter += 1
                        End If
                    End If


                    ' Height of the space reserved below the banners; it stays 150 when no QR file
                    ' exists and becomes 170 when one is drawn.
                    Dim qrWidth As Single = 150 ' Width of the QR code
                    Dim qrheight As Single = 150 ' Height of the QR code

                    ' The session prefix is the cashier id and the purchase id, each followed by a
                    ' dot; for example, cashier 7 and purchase 1234 give 7.1234.
                    Dim QM_Transaction_Session As String = Principal.IdCashier.ToString & "." & PurchaseOrder("idpurchase").ToString & "."
                    Dim QM_Transaction_Number As String = PurchaseOrder("idtrans_prefix").ToString & Codigos.LPAD2(PurchaseOrder("idtrans").ToString, 6, "0") & TextVersion

                    ' The full name is ReceiptsQrPath, then the session, then CodeQR.Transaction,
                    ' then the prefix, the idtrans run through LPAD2 with 6 and "0", the version
                    ' suffix, and .PNG; if no file has that name, no QR is drawn.
                    Dim filePath = Principal.ReceiptsQrPath & QM_Transaction_Session & "CodeQR.Transaction" & QM_Transaction_Number & ".PNG"

                    ' Check if the file exists
                    If IO.File.Exists(filePath) Then
                        YPositon += counter * 6
                        ' Load the image from file
                        Dim fullSizeImage As Image = Image.FromFile(filePath)

                        ' Create a thumbnail image
                        Dim thumbnailImage As Image = fullSizeImage.GetThumbnailImage(250, 250, Nothing, IntPtr.Zero)
                        Dim qrleft As Integer
                        Dim imageWidth As Integer = 170
                        ' The later vertical step uses this value, so it must match the drawn
                        ' size.
                        qrheight = imageWidth
                        ' The image is shifted left of the margin by half its width, less 5: a
                        ' left margin of 100 gives 20, while a margin of 50 gives -30, which is
                        ' clamped to 0.
                        qrleft = rect.Left - (imageWidth / 2) + 5
                        If qrleft < 0 Then qrleft = 0 ' Ensure the left position is not negative
                        e.Graphics.DrawImage(thumbnailImage, qrleft, y_position, imageWidth, imageWidth)

                        ' Dispose of the images to free up resources
                        fullSizeImage.Dispose()
                        thumbnailImage.Dispose()
                    End If


                    ' And binds tighter than Or, so this reads as (code 200 with OK) or the order
                    ' already marked as sent.
                    If StatusCode = "200" And StatusDescription = "OK" Or IsTransOnline = True Then
                        ' Skips past the QR area whether or not an image was drawn.
                        y_position += CharsHeight + qrheight
                        AdjustText = "##RSC##Consulter la transaction en ligne"
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2

                        ' An invalid PsiDatTrans, for example the "null" placeholder, makes
                        ' FormatDateTimeString return Nothing, which joins as empty text here.
                        AdjustText = "##RSC##" & FormatDateTimeString(PsiDatTrans) & " " & strTIMEDTRANS
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2

                        AdjustText = "##RMC##" & PsiNoTrans
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        AdjustText = "##RSC##" & Principal.RevenuQuebecIdentifiers.idapprl
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        e.Graphics.DrawString("========================================", UseFontSize, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        e.Graphics.DrawString(" ", font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2

                        e.Graphics.DrawString(" ", font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        ' The trailer always ends the job, whatever the provisional flag said.
                        e.HasMorePages = False
                    Else
                        y_position += CharsHeight + qrheight

                        ' Shown when no successful response is stored and the order is not marked
                        ' online; the date and transaction number lines are left out.
                        AdjustText = "##RMC##PROBLÈME DE COMMUNICATION"
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2


                        AdjustText = "##RSC##" & Principal.RevenuQuebecIdentifiers.idapprl
                        font = GetFontToUsePrintFormat(AdjustText, True)
                        e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        e.Graphics.DrawString("========================================", UseFontSize, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2
                        e.Graphics.DrawString(" ", font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2

                        e.Graphics.DrawString(" ", font, Brushes.Black, x_position, y_position, New StringFormat())
                        y_position += CharsHeight * 2

                        e.HasMorePages = False

                    End If
                End If

            Catch ex As Exception
                ' Shows the last line read to help locate the failure; HasMorePages keeps whatever
                ' value it had, so a failure before it is set ends the job.
                MessageBox.Show("Error: " & ex.Message & " " & line)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Report layout: shares the body loop and the 50-line page limit with the bill layout; on the
    ''' last page it adds the report QR image when the file exists.
    ''' </summary>
    Public Sub pdPrint_PrintDOC_RUT(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        Dim AdjustText = ""

        Dim UseFontSize = GetFontToUsePrintFormat(AdjustText, True)
        Dim font = UseFontSize

        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim rect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        Dim Left As Single = rect.Top
        Dim x_position As Integer = 0
        Dim y_position As Integer = 0

        If ImprimirLOGO = True Then

            If Principal.LogoCompania IsNot Nothing AndAlso Principal.LogoCompania.Image IsNot Nothing Then
                x_position = Principal.logo_print_x_position
                y_position = Principal.logo_print_y_position
                e.Graphics.DrawImage(Principal.LogoCompania.Image, x_position, y_position, Principal.logo_print_width, Principal.logo_print_height)
                y_position = Principal.logo_print_height + 10
                ImprimirLOGO = False
            Else
                MessageBox.Show("The logo image is invalid or not set.")
            End If

        End If

        Dim CharsHeight As Integer = font.GetHeight(e.Graphics)
        Dim counter As Integer = 0
        Dim line As String = Nothing
        Dim countlines As Single = e.MarginBounds.Height / font.GetHeight(e.Graphics)
        countlines = 60
        ' As in the bill layout, a page holds at most 50 body lines.
        countlines = 50

        Try
            counter = 0
            x_position = 1
            While SR.Peek >= 0 And counter < countlines
                line = SR.ReadLine
                If line Is Nothing Then Exit While
                AdjustText = line
                font = GetFontToUsePrintFormat(AdjustText, True)
                CharsHeight = font.GetHeight(e.Graphics)
                x_position = 1
                e.Graphics.DrawString(AdjustText, font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
            End While
            If SR.Peek < 0 Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
            CharsHeight = UseFontSize.GetHeight(e.Graphics)
            If counter >= countlines Then
                e.HasMorePages = True
            Else

                ' Drawing empty strings draws nothing, but each call still moves down one line.
                e.Graphics.DrawString("", font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
                e.Graphics.DrawString("", font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
                Dim qrWidth As Single = 150 ' Width of the QR code
                Dim qrheight As Single = 150 ' Height of the QR code


                ' File name from cashier id and report id, for example
                ' 7.55.CodeQR.RapportUtilisateur.PNG under ReceiptsQrPath.
                Dim QM_Transaction_Number As String = Principal.IdCashier.ToString & "." & UserReport("id") & "."

                Dim filePath = Principal.ReceiptsQrPath & QM_Transaction_Number & "CodeQR.RapportUtilisateur.PNG"

                ' Check if the file exists
                If IO.File.Exists(filePath) Then
                    Left += counter * 6
                    ' Load the image from file
                    Dim fullSizeImage As Image = Image.FromFile(filePath)

                    ' Create a thumbnail image
                    Dim thumbnailImage As Image = fullSizeImage.GetThumbnailImage(250, 250, Nothing, IntPtr.Zero)
                    Dim qrleft As Integer
                    Dim imageWidth As Integer = 170
                    qrheight = imageWidth
                    qrleft = rect.Left - (imageWidth / 2) + 5
                    If qrleft < 0 Then qrleft = 0 ' Ensure the left position is not negative

                    AdjustText = ""

                    font = GetFontToUsePrintFormat(AdjustText, True)
                    e.Graphics.DrawImage(thumbnailImage, qrleft, y_position, imageWidth, imageWidth)
                    ' Advances 150 although the image is drawn 170 high, so the following lines
                    ' start 20 points above its lower edge.
                    y_position += 150

                    x_position = 1
                    e.Graphics.DrawString(" ", font, Brushes.Black, x_position, y_position, New StringFormat())
                    y_position += CharsHeight
                    counter += 1
                    e.Graphics.DrawString(" ", font, Brushes.Black, x_position, y_position, New StringFormat())
                    y_position += CharsHeight
                    counter += 1
                    e.Graphics.DrawString("-------------------------------------", font, Brushes.Black, x_position, y_position, New StringFormat())
                    y_position += CharsHeight
                    counter += 1
                    ' Dispose of the images to free up resources
                    fullSizeImage.Dispose()
                    thumbnailImage.Dispose()
                End If


            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message & " " & line)

        End Try
    End Sub
    ''' <summary>
    ''' Plain document layout: prints TEXT in the same 50-line pages and closes the last page with a
    ''' separator, without logo-only extras, QR or fiscal lines.
    ''' </summary>
    Public Sub pdPrint_PrintREGDOC(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        Dim LineText = ""

        Dim UseFontSize = GetFontToUsePrintFormat(LineText, True)
        Dim font = UseFontSize

        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim rect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        Dim Left As Single = rect.Top
        Dim x_position As Integer = 0
        Dim y_position As Integer = 0

        If ImprimirLOGO = True Then

            If Principal.LogoCompania IsNot Nothing AndAlso Principal.LogoCompania.Image IsNot Nothing Then
                x_position = Principal.logo_print_x_position
                y_position = Principal.logo_print_y_position
                e.Graphics.DrawImage(Principal.LogoCompania.Image, x_position, y_position, Principal.logo_print_width, Principal.logo_print_height)
                y_position = Principal.logo_print_height + 10
                ImprimirLOGO = False
            Else
                MessageBox.Show("The logo image is invalid or not set.")
            End If

        End If

        Dim CharsHeight As Integer = font.GetHeight(e.Graphics)
        Dim counter As Integer = 0
        Dim line As String = Nothing
        Dim countlines As Single = e.MarginBounds.Height / font.GetHeight(e.Graphics)
        countlines = 60
        countlines = 50

        Try
            counter = 0
            x_position = 1
            While SR.Peek >= 0 And counter < countlines
                line = SR.ReadLine
                If line Is Nothing Then Exit While
                LineText = line
                ' The second argument is the module-level AdjustText, not True as in the other
                ' layouts, so changing that field changes the fonts chosen here.
                font = GetFontToUsePrintFormat(LineText, AdjustText)
                CharsHeight = font.GetHeight(e.Graphics)
                x_position = 1
                e.Graphics.DrawString(LineText, font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
            End While
            If SR.Peek < 0 Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
            CharsHeight = UseFontSize.GetHeight(e.Graphics)
            If counter >= countlines Then
                e.HasMorePages = True
            Else
                ' An empty line, a separator and another empty line end the document.
                e.Graphics.DrawString("", font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
                e.Graphics.DrawString("=========================================", font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
                e.Graphics.DrawString("", font, Brushes.Black, x_position, y_position, New StringFormat())
                y_position += CharsHeight
                counter += 1
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message & " " & line)

        End Try
    End Sub

    ' Function to calculate the check digit for the bar code
    Private Function GetCheckDigitBarcode(Barcode As String) As String
        Dim A_BYTE As Integer = 10
        Dim Even_Sum_Val As Integer
        Dim Odd_Sum_Val As Integer = 0
        Dim Total_Sum As Integer
        Dim Counter As Integer = 0
        ' Digits at indexes 0 to 10 in steps of 2 are summed and tripled, then those at indexes 1
        ' to 9 are added; for 036000291452 that is (0+6+0+2+1+5)*3 = 42 plus 3+0+0+9+4 = 16,
        ' giving 58. The input needs at least 11 characters or Substring throws, and Val counts a
        ' non-digit as 0.
        Even_Sum_Val = Val(Barcode.Substring(0, 1)) + Val(Barcode.Substring(2, 1)) + Val(Barcode.Substring(4, 1)) + Val(Barcode.Substring(6, 1)) + Val(Barcode.Substring(8, 1)) + Val(Barcode.Substring(10, 1))
        Even_Sum_Val = Even_Sum_Val * 3
        Odd_Sum_Val = Val(Barcode.Substring(1, 1)) + Val(Barcode.Substring(3, 1)) + Val(Barcode.Substring(5, 1)) + Val(Barcode.Substring(7, 1)) + Val(Barcode.Substring(9, 1))
        Total_Sum = Even_Sum_Val + Odd_Sum_Val
        ' Counts the steps up to the next multiple of 10, so 58 gives check digit 2 and a total
        ' already divisible by 10 gives 0.
        While Total_Sum Mod A_BYTE <> 0
            Counter += 1
            Total_Sum += 1
        End While
        Return Counter.ToString()
    End Function

    ''' <summary>
    ''' Status callback from the StatusAPI: success or any of the four listed error bits records the
    ''' value and marks the job finished; other status values are ignored.
    ''' </summary>
    Public Sub StatusMonitoring(ByVal dwStatus As ASB)

        ' Success is tested first, so a value carrying both success and an error bit counts as
        ' success.
        If (dwStatus And ASB.ASB_PRINT_SUCCESS) = ASB.ASB_PRINT_SUCCESS Then
            printStatus = dwStatus
            isFinish = True
            Exit Sub
        End If

        ' Any one of these error bits also sets cancelErr.
        If ((dwStatus And ASB.ASB_NO_RESPONSE) = ASB.ASB_NO_RESPONSE) _
        Or ((dwStatus And ASB.ASB_COVER_OPEN) = ASB.ASB_COVER_OPEN) _
        Or ((dwStatus And ASB.ASB_AUTOCUTTER_ERR) = ASB.ASB_AUTOCUTTER_ERR) _
        Or ((dwStatus And ASB.ASB_RECEIPT_END_FIRST) = ASB.ASB_RECEIPT_END_FIRST) Then
            printStatus = dwStatus
            isFinish = True
            cancelErr = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Shows one warning for the recorded status, checking the bits in a fixed order, so only the
    ''' first matching error is reported.
    ''' </summary>
    Private Sub DisplayStatusMessage()

        ' Success intentionally shows nothing.
        If (printStatus And ASB.ASB_PRINT_SUCCESS) = ASB.ASB_PRINT_SUCCESS Then
        ElseIf (printStatus And ASB.ASB_NO_RESPONSE) = ASB.ASB_NO_RESPONSE Then
            MessageBox.Show("No response.", "POS NORROLIO", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf (printStatus And ASB.ASB_COVER_OPEN) = ASB.ASB_COVER_OPEN Then
            MessageBox.Show("Cover is open.", "POS NORROLIO", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf (printStatus And ASB.ASB_AUTOCUTTER_ERR) = ASB.ASB_AUTOCUTTER_ERR Then
            MessageBox.Show("Autocutter error occurred.", "POS NORROLIO", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf (printStatus And ASB.ASB_RECEIPT_END_FIRST) = ASB.ASB_RECEIPT_END_FIRST Then
            MessageBox.Show("Roll paper end sensor: paper not present.", "POS NORROLIO", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' Turns a 14-character yyyyMMddHHmmss string into yyyy-MM-dd HH:mm:ss by slicing fixed
    ''' positions; the characters are not checked to be digits.
    ''' </summary>
    Function FormatDateTimeString(datetimeString As String) As String
        Try
            ' Verify that the input string is exactly 14 characters long
            If String.IsNullOrEmpty(datetimeString) OrElse datetimeString.Length <> 14 Then
                Throw New ArgumentException("Invalid datetime string format.")
            End If

            ' Extract components from the datetime string
            Dim year As String = datetimeString.Substring(0, 4)
            Dim month As String = datetimeString.Substring(4, 2)
            Dim day As String = datetimeString.Substring(6, 2)
            Dim hour As String = datetimeString.Substring(8, 2)
            Dim minute As String = datetimeString.Substring(10, 2)
            Dim second As String = datetimeString.Substring(12, 2)

            ' Format the datetime string
            Dim formattedDatetime As String = $"{year}-{month}-{day} {hour}:{minute}:{second}"

            ' Return the formatted datetime string
            Return formattedDatetime
        Catch ex As Exception
            ' Handle any exceptions that might occur during parsing
            Console.WriteLine("Error formatting date time string: " & ex.Message)
            ' Null, empty or wrong-length input ends here after the thrown ArgumentException is
            ' logged to the console, so callers get Nothing instead of an exception.
            Return Nothing
        End Try
    End Function


End Module
