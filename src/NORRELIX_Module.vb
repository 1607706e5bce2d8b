' Helpers for a point-of-sale screen that render tagged receipt text into a RichTextBox, read
' orders, detail lines, user reports and settings from MySQL, and call stored procedures that
' create orders, partial refunds and yearly user reports. Receipt display runs
' FormatAndDisplayReceipt, which splits the text into lines and passes each one to
' GetFontToUsePrintFormat. That function picks a font and strips and pads the line, and
' AppendFormattedText then adds the line in that font and colour. Most queries, and every
' stored-procedure call, take the cashier from Principal.IdCashier. Every stored-procedure call,
' and each connection opened directly here, uses Principal.Coneccion, so both must be set first.
' The three procedure wrappers return True when the call failed, after showing and logging the
' error.
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module NORRELIX_Module



    ''' <summary>
    ''' Plays the sound file named by Principal.FileSoundEcommers. Background mode returns at once
    ''' while the sound plays. Any failure, such as a missing or unreadable file, is passed as text
    ''' to Codigos.ShowMensaje instead of being thrown to the caller.
    ''' </summary>
    Public Sub NORRELIX_PlaySystemSoundNewOrder()
        Try
            ' 2. Reproduce el sonido
            My.Computer.Audio.Play(Principal.FileSoundEcommers, AudioPlayMode.Background)
        Catch ex As Exception
            Codigos.ShowMensaje(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the box from scratch. Each carriage-return-separated line goes to
    ''' GetFontToUsePrintFormat, which returns its font and, through ByRef, the line with its
    ''' ##...## tag removed and padded. The result is appended in that font. A four-letter tag such
    ''' as ##BMLR## also carries a colour letter in fourth place, and lines without one print black.
    ''' P_AdjustStringBySpaces is handed on unchanged and only matters for untagged lines.
    ''' </summary>
    Public Sub FormatAndDisplayReceipt(Text_to_print As String, RichTextBox1 As RichTextBox, Optional P_AdjustStringBySpaces As Boolean = True)
        ' Declared outside the loop and cleared for each line, so a line with no tag takes no
        ' colour letter from an earlier line's tag.
        Dim B_FONT_TYPE_TO_APPLY As String = ""
        Dim B_COLOR_TO_APPLY As String = ""
        Dim B_COLOR As Color = Color.Black
        RichTextBox1.Clear()
        ' The box is already cleared before this test. Empty input, or Nothing, which VB string
        ' equality treats as empty, therefore leaves a blank box with its zoom untouched.
        If Text_to_print = "" Then
            Exit Sub
        End If

        ' A CRLF pair splits on the CR and leaves the LF at the start of the next piece, where the
        ' Trim below removes it.
        Dim lines() As String = Text_to_print.Split(vbCr)

        ' Clear RichTextBox and set zoom
        RichTextBox1.Clear()
        RichTextBox1.ZoomFactor = 1.0!
        RichTextBox1.ZoomFactor = 1.6!

        For Each line As String In lines

            'Chaque ligne dans la chaine ##XXX## 
            ' Vérifier si la cadena B_FONT_TYPE_TO_APPLY = 4 caracteres
            Dim B_FONT_TO_APPLY As System.Drawing.Font = Nothing



            Dim B_CONTENT_TO_EVALUATE As Integer = 15
            'CREO TODO EL B_CONTENT_TO_EVALUATE. EN EL VALOR NECESARIO

            Dim startIndex As Integer
            Dim endIndex As Integer
            Dim B_PRINT_STRING As String = ""

            ' Strips leftover CR and LF characters from both ends, so a piece that began with the
            ' LF of a CRLF pair starts with its tag again and IndexOf can find the tag at position
            ' 0.
            B_PRINT_STRING = line.Trim(vbCr, vbLf)
            B_FONT_TYPE_TO_APPLY = ""
            ' Find the start and end of the format specifier
            If B_PRINT_STRING.Contains("##") Then
                ' startIndex points just past the first ## and endIndex at the next ## after it;
                ' for "##BMLR##Hello" they are 2 and 6, so the tag is "BMLR". Because IndexOf
                ' found ##, startIndex is at least 2. The test below therefore really requires a
                ' closing ## with at least one character between: "####x" gives 2 and 2 and yields
                ' no tag, and a missing closing ## gives -1.
                startIndex = B_PRINT_STRING.IndexOf("##") + 2
                endIndex = B_PRINT_STRING.IndexOf("##", startIndex)
                If startIndex > 1 AndAlso endIndex > startIndex Then

                    'Separar todo el contenido de entre los signos. Para obtener el tipo de formato a ser aplicado
                    B_FONT_TYPE_TO_APPLY = B_PRINT_STRING.Substring(startIndex, endIndex - startIndex)
                End If
            End If
            'Obtener el tipo de formato a ser aplicado de las variables de tope de bloque -Entre los signos.
            If B_FONT_TYPE_TO_APPLY.Length = 4 Then
                B_COLOR_TO_APPLY = Mid(B_FONT_TYPE_TO_APPLY, 4, 1)
            End If

            ' Apply the desired font style/size using the printer font
            B_FONT_TO_APPLY = GetFontToUsePrintFormat(B_PRINT_STRING, P_AdjustStringBySpaces)

            'APPLY COLORS NO BASE
            B_COLOR = Nothing
            ' Unknown letters and the empty string fall to Case Else and print black, the same as
            ' "K".
            Select Case B_COLOR_TO_APPLY
                Case "B"
                    B_COLOR = Color.Blue
                Case "Y"
                    B_COLOR = Color.Yellow
                Case "G"
                    B_COLOR = Color.Green
                Case "R"
                    B_COLOR = Color.Red
                Case "O"
                    B_COLOR = Color.Orange
                Case "P"
                    B_COLOR = Color.Purple
                Case "C"
                    B_COLOR = Color.Cyan
                Case "M"
                    B_COLOR = Color.Magenta
                Case "W"
                    B_COLOR = Color.White
                Case "K"
                    B_COLOR = Color.Black
                Case Else
                    B_COLOR = Color.Black
            End Select
            'Apply the content
            AppendFormattedText(RichTextBox1, B_PRINT_STRING, B_FONT_TO_APPLY, B_COLOR)

            ' Reset the color after each line
            B_COLOR = Color.Black
            ' Clearing here keeps the next line from inheriting this colour letter when that line
            ' has no four-character tag.
            B_COLOR_TO_APPLY = ""
        Next

        ' Reset zoom factor after processing all lines
        RichTextBox1.ZoomFactor = 1.6!
    End Sub

    ' Función que formatea la fila de DataGridView y la convierte a texto

    Function NORRELIX_DataGridViewRowToText(row As DataGridViewRow) As String
        Dim result As String
        If Not row Is Nothing Then
            Dim rowText As New List(Of String)

            ' Recorre todas las celdas de la fila y extrae su valor
            For Each cell As DataGridViewCell In row.Cells
                If Not cell.Value Is Nothing Then
                    ' Aquí puedes agregar el formato que prefieras, por ejemplo, nombre de columna y valor
                    If (cell.OwningColumn.HeaderText <> "combo") And (cell.OwningColumn.HeaderText <> "Journalid") Then
                        rowText.Add($"{cell.OwningColumn.HeaderText}: {cell.Value.ToString()}")
                    End If
                End If
            Next

            ' Une todos los valores de las celdas con una coma, o el separador de tu preferencia
            result = result & String.Join(", ", rowText)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns the transaction number to use next for this cashier. It returns 0 when the query
    ''' raises a MySqlException or gives back nothing numeric; other exception types are not caught
    ''' here.
    ''' </summary>
    Function NORRELIX_Get_Next_TranssactionID() As Integer
        Dim id As Integer = 0
        Dim B_SQL_QUERY As String = "
                         SELECT IFNULL(MAX(idtrans), 0) + 1 AS NextID FROM `pos_transactions_websrm` WHERE idcashier = @idcashier 
                             AND idbatch = @idbatch;"

        ' Takes the highest idtrans among this cashier's rows stamped with the latest trans_date
        ' of today for the same idtrans_prefix, and adds 1; if today's newest row has idtrans 41,
        ' the result is 42. With no row today, the subquery is NULL and no row matches. MAX is
        ' then NULL, and IFNULL makes the result 1.
        B_SQL_QUERY = "
            SELECT IFNULL(MAX(p.idtrans), 0) + 1 AS next_idtrans
         FROM pos_transactions_websrm p
      WHERE p.idcashier = @idcashier 
        AND p.trans_date = (
                          SELECT MAX(pp.trans_date)
                            FROM pos_transactions_websrm pp
                           WHERE pp.idcashier = @idcashier
                            AND DATE(pp.trans_date) = CURDATE()
                            AND pp.idtrans_prefix=p.idtrans_prefix
			            );

                "

        ' The Try sits inside the Using, so the connection is disposed even when an exception
        ' other than MySqlException escapes.
        Using conn As New MySqlConnection(Principal.Coneccion)
            Try
                conn.Open()
                Using cmd As New MySqlCommand(B_SQL_QUERY, conn)
                    cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)
                    cmd.Parameters.AddWithValue("@idbatch", Principal.PID)
                    ' ExecuteScalar gives the first column of the first row. A NULL comes back as
                    ' DBNull, which IsNumeric rejects, so id stays 0.
                    Dim res As Object = cmd.ExecuteScalar()
                    If res IsNot Nothing AndAlso IsNumeric(res) Then
                        id = Convert.ToInt32(res)
                    End If

                End Using
            Catch ex As MySqlException
                ' On a database error the user sees a message box and the function still returns
                ' normally, with id left at 0.
                MessageBox.Show("Error while fetching the next transaction ID: " & ex.Message, "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally

                conn.Close()
            End Try
        End Using
        Return id
    End Function

    ''' <summary>
    ''' Only lowers the Principal.Transsaction_Open flag; no grid, database or receipt state is
    ''' touched here.
    ''' </summary>
    Sub Cancel_CurrentTranssaction()
        Principal.Transsaction_Open = False
    End Sub

    ''' <summary>
    ''' Builds a before-and-after log entry for a change to the sale grid. The parts are separated
    ''' by CRLF, in this order: the previous subtotal with the prior text, a subtotal recomputed
    ''' from the grid as it is now, and the changed row rendered by NORRELIX_DataGridViewRowToText.
    ''' </summary>
    Function NORRELIX_GETLogTEXTTranssactionFromDatagrid(DataGrid As DataGridView, PreviusdataTEXT As String, datagridRow As DataGridViewRow, prev_subtotal As String) As String
        Dim complete_log_so_far As String = ""
        Dim real_subtotal As Double = 0
        ' Each row adds the value in column 5 times the value in column 2, found by index position
        ' rather than by name; rows 2.50 × 3 and 1.00 × 1 give 8.5. The multiplication is
        ' late-bound, so cell content that cannot convert to a number throws at run time.
        For Each row As DataGridViewRow In DataGrid.Rows
            'Sous total 5 , Qt 2,  
            real_subtotal = real_subtotal + (row.Cells.Item(5).Value * row.Cells.Item(2).Value)
        Next

        ' prev_subtotal is written as the caller gave it. The after figure is the Double from the
        ' loop printed by Double.ToString, so 8.5 appears as 8.5, or 8,5 under a comma culture,
        ' not with two fixed decimals.
        complete_log_so_far = complete_log_so_far & " -- Avant Sous-Total: " & prev_subtotal.ToString & "  Data Det: " & vbCrLf
        complete_log_so_far = complete_log_so_far & PreviusdataTEXT & vbCrLf

        complete_log_so_far = complete_log_so_far & " -- Apres Sous-Total: " & real_subtotal.ToString & "  Data Det: " & vbCrLf

        complete_log_so_far = complete_log_so_far & NORRELIX_DataGridViewRowToText(datagridRow)

        Return complete_log_so_far
    End Function

    Function GetFontToUsePrintFormat(ByRef bs As String, Optional P_AdjustStringBySpaces As Boolean = True) As Font

        Dim B_FONT_SIZE_SMALL_DEF As Integer = 9
        Dim B_FONT_SIZE_MEDIUM_DEF As Integer = 12
        Dim B_FONT_SIZE_LARGE_DEF As Integer = 15
        Dim B_FONT_SIZE_EXTRALARGE_DEF As Integer = 18

        Dim B_FONT_SIZE_SMALL As Integer = B_FONT_SIZE_SMALL_DEF
        Dim B_FONT_SIZE_MEDIUM As Integer = B_FONT_SIZE_MEDIUM_DEF
        Dim B_FONT_SIZE_LARGE As Integer = B_FONT_SIZE_LARGE_DEF
        Dim B_FONT_SIZE_EXTRALARGE As Integer = B_FONT_SIZE_EXTRALARGE_DEF


        ' Widths are scaled so that a line in any size spans about the same paper width as 38
        ' characters at 9 points: 38 × 9 = 342, and 342 / 12 = 28.5, 342 / 15 = 22.8, 342 / 18 =
        ' 19. Storing each Double in an Integer rounds to nearest, with halves going to even,
        ' giving 28, 23 and 19.
        Dim B_CHARACTERS_PER_LINE_SMALL_DEF As Integer = 38

        'CHARACTERS PER LINE TO ADJUST WITH SPACES THEM TO HAVE THE SAME CHARACTER PER LINE
        Dim B_CHARACTERS_PER_LINE_MEDIUM As Integer = (B_CHARACTERS_PER_LINE_SMALL_DEF * B_FONT_SIZE_SMALL) / B_FONT_SIZE_MEDIUM
        Dim B_CHARACTERS_PER_LINE_LARGE As Integer = (B_CHARACTERS_PER_LINE_SMALL_DEF * B_FONT_SIZE_SMALL) / B_FONT_SIZE_LARGE
        Dim B_CHARACTERS_PER_LINE_EXTRALARGE As Integer = (B_CHARACTERS_PER_LINE_SMALL_DEF * B_FONT_SIZE_SMALL) / B_FONT_SIZE_EXTRALARGE
        Dim BS_CAR_ = B_CHARACTERS_PER_LINE_SMALL_DEF


        ' Every call builds all sixteen Font objects, four sizes in each of four styles, from
        ' Principal.printer_font with sizes in points; only one of them is returned.
        Dim FontSmall As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_SMALL, FontStyle.Regular, GraphicsUnit.Point)
        Dim FontMEDIUM As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_MEDIUM, FontStyle.Regular, GraphicsUnit.Point)
        Dim FontLarge As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_LARGE, FontStyle.Regular, GraphicsUnit.Point)
        Dim FontExtraLarge As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_EXTRALARGE, FontStyle.Regular, GraphicsUnit.Point)

        'ITALIC
        Dim FontSmallItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_SMALL, FontStyle.Italic, GraphicsUnit.Point)
        Dim FontMMEDIUMItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_MEDIUM, FontStyle.Italic, GraphicsUnit.Point)
        Dim FontLargeItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_LARGE, FontStyle.Italic, GraphicsUnit.Point)
        Dim FontExtraLargeItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_EXTRALARGE, FontStyle.Italic, GraphicsUnit.Point)

        'BIGITALIC
        Dim FontSmallBigItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_SMALL, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim FontMMEDIUMBigItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_MEDIUM, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim FontLargeBigItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_LARGE, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim FontExtraBigLargeItalic As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_EXTRALARGE, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)

        'BIG
        Dim FontSmallBig As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_SMALL, FontStyle.Bold, GraphicsUnit.Point)
        Dim FontMMEDIUMBig As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_MEDIUM, FontStyle.Bold, GraphicsUnit.Point)
        Dim FontLargeBig As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_LARGE, FontStyle.Bold, GraphicsUnit.Point)
        Dim FontExtraBigLarge As New Drawing.Font(Principal.printer_font, B_FONT_SIZE_EXTRALARGE, FontStyle.Bold, GraphicsUnit.Point)


        ' Default result for a line with no usable tag, or with a tag whose letters match no case.
        GetFontToUsePrintFormat = FontSmall

        ' The tag search mirrors the one in FormatAndDisplayReceipt, so both agree on which text
        ' is the tag. A line containing ## whose tag is not three or four characters long keeps
        ' its text as is, gets the small font and receives no padding.
        If bs.Contains("##") Then
            Dim startIndex = bs.IndexOf("##") + 2
            Dim endIndex = bs.IndexOf("##", startIndex)

            If startIndex > 1 AndAlso endIndex > startIndex Then

                Dim B_FONT_TYPE_TO_APPLY = bs.Substring(startIndex, endIndex - startIndex)
                'Obtener el tipo de formato a ser aplicado de las variables de tope de bloque -Entre los signos.
                '###RML###
                If B_FONT_TYPE_TO_APPLY.Length = 3 Or B_FONT_TYPE_TO_APPLY.Length = 4 Then

                    ' Mid is 1-based, so "BMLR" gives style B, size M and alignment L.
                    Dim fontDefinition As String = Mid(B_FONT_TYPE_TO_APPLY, 1, 1)
                    Dim FontSize As String = Mid(B_FONT_TYPE_TO_APPLY, 2, 1)
                    Dim B_ALIGMENT_TO_APPLY As String = Mid(B_FONT_TYPE_TO_APPLY, 3, 1)

                    'Select now the Font style definitio
                    ' Apply the desired font style

                    Select Case fontDefinition
                        ' Each style letter chooses among its four sizes and sets BS_CAR_ to the
                        ' matching width computed above. A size letter outside S, M, L and X
                        ' leaves the small font and a width of 38.
                        Case "R"
                            Select Case FontSize
                                Case "S"
                                    GetFontToUsePrintFormat = FontSmall
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_SMALL_DEF
                                Case "M"
                                    GetFontToUsePrintFormat = FontMEDIUM
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_MEDIUM
                                Case "L"
                                    GetFontToUsePrintFormat = FontLarge
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_LARGE
                                Case "X"
                                    GetFontToUsePrintFormat = FontExtraLarge
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_EXTRALARGE
                            End Select

                        Case "I"
                            Select Case FontSize
                                Case "S"
                                    GetFontToUsePrintFormat = FontSmallItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_SMALL_DEF
                                Case "M"
                                    GetFontToUsePrintFormat = FontMMEDIUMItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_MEDIUM
                                Case "L"
                                    GetFontToUsePrintFormat = FontLargeItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_LARGE
                                Case "X"
                                    GetFontToUsePrintFormat = FontExtraLargeItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_EXTRALARGE
                            End Select
                        Case "J"
                            Select Case FontSize
                                Case "S"
                                    GetFontToUsePrintFormat = FontSmallBigItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_SMALL_DEF
                                Case "M"
                                    GetFontToUsePrintFormat = FontMMEDIUMBigItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_MEDIUM
                                Case "L"
                                    GetFontToUsePrintFormat = FontLargeBigItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_LARGE
                                Case "X"
                                    GetFontToUsePrintFormat = FontExtraBigLargeItalic
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_EXTRALARGE
                            End Select

                        Case "B"
                            Select Case FontSize
                                Case "S"
                                    GetFontToUsePrintFormat = FontSmallBig
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_SMALL_DEF
                                Case "M"
                                    GetFontToUsePrintFormat = FontMMEDIUMBig
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_MEDIUM
                                Case "L"
                                    GetFontToUsePrintFormat = FontLargeBig
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_LARGE
                                Case "X"
                                    GetFontToUsePrintFormat = FontExtraBigLarge
                                    BS_CAR_ = B_CHARACTERS_PER_LINE_EXTRALARGE
                            End Select
                    End Select

                    'Delete format types 
                    If (B_FONT_TYPE_TO_APPLY.Length = 3) Then 'Is two or threee digit with withoud banner ###??##
                        '## Quitar de la cadena de impresion. El contenido existente entre ##-?-##
                        bs = bs.Remove(startIndex - 2, (endIndex + 2) - (startIndex - 2))
                    End If
                    ' Removal depends on tag size. A three-letter tag is cut out with both markers
                    ' wherever it sits: "Total ##BMC## 5.00" has ## at 6, so Remove(6, 7) leaves
                    ' "Total  5.00". A four-letter tag is removed by dropping the first eight
                    ' characters, which are exactly ##XYZC## when the tag opens the line, as in
                    ' "##BMLR##Hello" → "Hello".
                    If (B_FONT_TYPE_TO_APPLY.Length = 4) Then 'Is two or threee digit with withoud banner ###RML-##
                        'Eliminar todos los caracteres de ## hasta el digito ## sel simbolo #
                        bs = bs.Remove(0, 8)
                    End If

                    'ADJUST STRING TO THE DEFINED ALIGMENT 
                    Select Case B_ALIGMENT_TO_APPLY
                        ' Left and right alignment pad to BS_CAR_ first. PadRight and PadLeft only
                        ' lengthen, so AdjustStringBySpaces then trims the widest run of spaces
                        ' when the text is still too long. At size M, "Total 5.00" becomes the
                        ' same text followed by 18 spaces, reaching 28.
                        Case "L"
                            bs = LeftAlignText(bs, BS_CAR_)
                            bs = AdjustStringBySpaces(bs, BS_CAR_)
                        Case "C"
                            ' Centring goes through CenterText alone, so its result is used as
                            ' that function returns it. An alignment letter other than L, C or R
                            ' leaves the text unpadded.
                            bs = CenterText(bs, BS_CAR_)
                        Case "R"
                            bs = RightAlignText(bs, BS_CAR_)
                            bs = AdjustStringBySpaces(bs, BS_CAR_)
                    End Select


                End If
            End If
        Else
            ' For untagged lines with adjustment on, the text is fitted to 38 characters through
            ' AdjustStringBySpaces and printed in the small font. With adjustment off, the text is
            ' left as is and printed in the medium font.
            If P_AdjustStringBySpaces Then
                bs = AdjustStringBySpaces(bs, BS_CAR_)
            Else
                ' Medium font if no type is specified and no adjustment is wanted
                GetFontToUsePrintFormat = FontMEDIUM
            End If

        End If


    End Function

    ''' <summary>
    ''' Moving the caret to the end and setting the selection font and colour before AppendText
    ''' makes the new text take that style without restyling earlier lines. Comparing a Color to
    ''' Nothing tests for Color.Empty, so an omitted colour keeps whatever selection colour is
    ''' current.
    ''' </summary>
    Private Sub AppendFormattedText(rtb As RichTextBox, text As String, font As Font, Optional textColor As Color = Nothing)
        rtb.SelectionStart = rtb.TextLength
        rtb.SelectionFont = font
        If textColor <> Nothing Then
            rtb.SelectionColor = textColor
        End If
        ' Each call adds a CRLF, so every receipt line, including the last, ends with a line
        ' break.
        rtb.AppendText(text + vbCrLf)

        ' Resetting to black afterwards sets the colour at the caret, so later appended text
        ' starts black unless it is given its own colour.
        If textColor <> Nothing Then
            rtb.SelectionColor = Color.Black ' Reset to default color after printing
        End If
    End Sub

    ''' <summary>
    ''' Pads both sides by the same count, half the free space, rounded to nearest with ties to even
    ''' when stored in an Integer. With maxLength 38, a 10-character text gets 14 spaces per side
    ''' and fills 38 exactly. An 11-character text gets 13.5 → 14 per side, 39 in total, and a
    ''' 13-character text gets 12.5 → 12, 37 in total. Text at or beyond maxLength comes back
    ''' unchanged.
    ''' </summary>
    Function CenterText(text As String, maxLength As Integer) As String
        Dim paddingSize As Integer = (maxLength - text.Length) / 2
        If paddingSize < 0 Then
            paddingSize = 0
        End If
        Return New String(" "c, paddingSize) & text & New String(" "c, paddingSize)
    End Function

    ''' <summary>
    ''' Shorter text gets trailing spaces up to maxLength; longer text is returned unchanged, for
    ''' AdjustStringBySpaces to shrink.
    ''' </summary>
    Function LeftAlignText(text As String, maxLength As Integer) As String
        Return text.PadRight(maxLength)
    End Function

    ''' <summary>
    ''' Leading-space counterpart of LeftAlignText; text longer than maxLength is returned
    ''' unchanged.
    ''' </summary>
    Function RightAlignText(text As String, maxLength As Integer) As String
        Return text.PadLeft(maxLength)
    End Function

    ''' <summary>
    ''' Fits the string to targetLength by widening or narrowing a single run of spaces. That run is
    ''' the longest one, and among equal runs the first, since only a strictly longer run replaces
    ''' the best so far. For example, "Total  5.00" (11 characters, a run of 2 at index 5) with
    ''' target 15 gains 4 spaces there and becomes "Total      5.00".
    ''' </summary>
    Function AdjustStringBySpaces(input As String, targetLength As Integer) As String
        Dim currentLength As Integer = input.Length
        If currentLength = targetLength Then Return input ' No ajustes necesarios

        ' Buscar el primer bloque de espacios más grande para ajustar
        Dim longestSpaceIndex As Integer = 0
        Dim longestSpaceCount As Integer = 0

        Dim i As Integer = 0
        Dim currentSpaceIndex As Integer = -1
        Dim currentSpaceCount As Integer = 0

        ' currentSpaceIndex marks where the current run began and is -1 between runs. A run is
        ' compared with the best only when a non-space character ends it.
        For i = 0 To input.Length - 1
            If input(i) = " "c Then
                If currentSpaceIndex = -1 Then currentSpaceIndex = i
                currentSpaceCount += 1
            Else
                If currentSpaceCount > longestSpaceCount Then
                    longestSpaceIndex = currentSpaceIndex
                    longestSpaceCount = currentSpaceCount
                End If
                currentSpaceIndex = -1
                currentSpaceCount = 0
            End If
        Next

        ' Verificar al final de la cadena
        If currentSpaceCount > longestSpaceCount Then
            longestSpaceIndex = currentSpaceIndex
            longestSpaceCount = currentSpaceCount
        End If

        ' Ajustar la longitud añadiendo o eliminando espacios
        Dim sb As String = input
        Dim adjustment As Integer = targetLength - currentLength
        ' With no spaces at all, index and count stay 0 and the block is empty. Growing then
        ' inserts the spaces at the start, so "ABC" fitted to 5 gives "  ABC", and shrinking
        ' changes nothing.
        Dim spaceBlock As String = sb.Substring(longestSpaceIndex, longestSpaceCount)

        If adjustment > 0 Then
            spaceBlock = spaceBlock.PadRight(spaceBlock.Length + adjustment)
        ElseIf adjustment < 0 Then
            ' Shrinking removes at most the whole run, because Math.Max keeps the length from
            ' going below 0. "A     B" (7 characters) fitted to 4 cuts the 5 spaces to 2, giving
            ' "A  B". Fitted to 1, it cuts all 5 and returns "AB", still longer than the target.
            spaceBlock = spaceBlock.Substring(0, Math.Max(0, spaceBlock.Length + adjustment))
        End If

        sb = sb.Substring(0, longestSpaceIndex) & spaceBlock & sb.Substring(longestSpaceIndex + longestSpaceCount)
        Return sb
    End Function

    ''' <summary>
    ''' Returns one row per detail line of the purchase, with the header columns repeated on each
    ''' row. The tables are joined on both idpurchase and idcashier, and rows are ordered by
    ''' pd.orden. Both numbers are Integers turned into digits before being placed in the SQL.
    ''' TRUNCATE cuts total to two decimals without rounding, so 12.349 becomes 12.34.
    ''' </summary>
    Function NORRELIX_GetOrderDetailsFromDB(OrderNumber As Integer) As List(Of Object)
        Dim d_number As Integer = OrderNumber

        Dim sql As String = "
                          SELECT 
                                 p.idpurchase,
                                 p.fecha,
                                 p.items,
                                 p.taxtps,
                                 p.taxtvq,
                                 TRUNCATE(p.total, 2) as total, 
                                 p.totalamountpay,
                                 p.vuelto,
                                 p.amountpaytip,
                                 p.subtotal,
                                 p.adjustment,
                                 pd.idproduct,
                                 pd.product_name,
                                 pd.quantity,
                                 pd.cost,
                                 pd.revenue_tax_Reference,
                                 p.line1,
                                 p.line2,
                                 p.line3,
                                 p.line4,
                                 p.idtrans,
                                 p.training_mode,
                                 p.formImpr,
                                 p.TYPEPAYMENT as typepayment,
                                 p.utc,
                                 p.utc_websrm
                           FROM  pos_purchases p, 
                                 pos_purchases_det pd
                          WHERE      p.idpurchase = pd.idpurchase
                                 and p.idcashier  = pd.idcashier                                 
                                 and p.idpurchase = " & d_number.ToString & "
                                 and p.idcashier  = " & Principal.IdCashier.ToString & "
                        ORDER BY pd.orden ASC
                        "

        Dim orderData As List(Of Object)
        orderData = DataBase.GetObjectsFromQuery(sql)


        Return orderData
    End Function

    ''' <summary>
    ''' Looks up this cashier's purchase whose idpurchase_ref equals OrderNumber, then loads that
    ''' purchase's header through NORRELIX_GetOrderFromDB.
    ''' </summary>
    Function GetNewReplacingOrder(OrderNumber As Integer) As Object
        Dim eidpurchase As Integer = 0

        Dim getidpurchaseof = "
                SELECT idpurchase 
                  FROM pos_purchases
                 WHERE 
                       idcashier =  " & Principal.IdCashier & " 
                   AND idpurchase_ref =" & OrderNumber.ToString

        ' The Double from ExecuteFunctionDouble is stored in an Integer, which rounds it to the
        ' nearest whole number.
        eidpurchase = DatabaseSql.ExecuteFunctionDouble(getidpurchaseof)

        ' NORRELIX_GetOrderFromDB returns Nothing when no such order exists for this cashier.
        Return NORRELIX_GetOrderFromDB(eidpurchase)
    End Function

    ''' <summary>
    ''' Loads every report row of the current cashier, newest id first. Each row becomes one
    ''' dictionary of 36 string values keyed by column name. DBNull.ToString gives an empty string,
    ''' so NULL columns appear as "".
    ''' </summary>
    Function NORRELIX_GetAllUSerReportsFromDB() As List(Of Dictionary(Of String, String))
        Dim sql As String = "
                            SELECT 
                            `pos_user_reports`.`id`,
                            `pos_user_reports`.`year`,
                            `pos_user_reports`.`idcashier`,
                            `pos_user_reports`.`mandatary`,
                            `pos_user_reports`.`no_tps`,
                            `pos_user_reports`.`no_tvq`,
                            `pos_user_reports`.`user_name`,
                            `pos_user_reports`.`address`,
                            `pos_user_reports`.`address2`,
                            `pos_user_reports`.`last_trans_id`,
                            `pos_user_reports`.`last_trans_id_total`,
                            `pos_user_reports`.`last_trans_id_FormImpr`,
                            `pos_user_reports`.`last_trans_id_dest`,
                            `pos_user_reports`.`last_trans_id_created`,
                            `pos_user_reports`.`last_trans_id_websrm_processed`,
                            `pos_user_reports`.`last_trans_id_notrans`,
                            `pos_user_reports`.`idapprl`,
                            `pos_user_reports`.`sev`,
                            `pos_user_reports`.`version`,
                            `pos_user_reports`.`user_login_at`,
                            `pos_user_reports`.`report_created_at`,
                            `pos_user_reports`.`sum_total_notrans`,
                            `pos_user_reports`.`sum_total_notrans_paid`,
                            `pos_user_reports`.`sum_subtotal`,
                            `pos_user_reports`.`sum_total_tps`,
                            `pos_user_reports`.`sum_total_tvq`,
                            `pos_user_reports`.`sum_total`,
                            `pos_user_reports`.`sum_total_adjustment`,
                            `pos_user_reports`.`sum_total_plus_adjustment`,
                            `pos_user_reports`.`line1`,
                            `pos_user_reports`.`srm_response`,
                            `pos_user_reports`.`response_transaction`,
                            `pos_user_reports`.`jsonToSend`,
                            `pos_user_reports`.`training_mode`,
                            `pos_user_reports`.`url_QrCode`,
                            `pos_user_reports`.`url_rawQrCode`
                        FROM `pos_user_reports`
                        WHERE `pos_user_reports`.`idcashier` = @idcashier
                         order by id desc"


        Dim reports As New List(Of Dictionary(Of String, String))

        ' Any exception is written to the console, and the list is returned as built so far. It is
        ' empty if the connection failed, or holds the rows read before a failure partway through
        ' reading.
        Try
            ' Crear la conexión y el comando
            Using conn As New MySqlConnection(Principal.Coneccion)
                conn.Open()
                Using cmd As New MySqlCommand(sql, conn)
                    ' Añadir el parámetro @idcashier al comando
                    cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)

                    ' Ejecutar el lector y leer los datos
                    Using reader As MySqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim report As New Dictionary(Of String, String) From {
                                                        {"id", reader("id").ToString()},
                                                        {"year", reader("year").ToString()},
                                                        {"idcashier", reader("idcashier").ToString()},
                                                        {"mandatary", reader("mandatary").ToString()},
                                                        {"no_tps", reader("no_tps").ToString()},
                                                        {"no_tvq", reader("no_tvq").ToString()},
                                                        {"user_name", reader("user_name").ToString()},
                                                        {"address", reader("address").ToString()},
                                                        {"address2", reader("address2").ToString()},
                                                        {"last_trans_id", reader("last_trans_id").ToString()},
                                                        {"last_trans_id_total", reader("last_trans_id_total").ToString()},
                                                        {"last_trans_id_FormImpr", reader("last_trans_id_FormImpr").ToString()},
                                                        {"last_trans_id_dest", reader("last_trans_id_dest").ToString()},
                                                        {"last_trans_id_created", reader("last_trans_id_created").ToString()},
                                                        {"last_trans_id_websrm_processed", reader("last_trans_id_websrm_processed").ToString()},
                                                        {"last_trans_id_notrans", reader("last_trans_id_notrans").ToString()},
                                                        {"idapprl", reader("idapprl").ToString()},
                                                        {"sev", reader("sev").ToString()},
                                                        {"version", reader("version").ToString()},
                                                        {"user_login_at", reader("user_login_at").ToString()},
                                                        {"report_created_at", reader("report_created_at").ToString()},
                                                        {"sum_total_notrans", reader("sum_total_notrans").ToString()},
                                                        {"sum_total_notrans_paid", reader("sum_total_notrans_paid").ToString()},
                                                        {"sum_subtotal", reader("sum_subtotal").ToString()},
                                                        {"sum_total_tps", reader("sum_total_tps").ToString()},
                                                        {"sum_total_tvq", reader("sum_total_tvq").ToString()},
                                                        {"sum_total", reader("sum_total").ToString()},
                                                        {"sum_total_adjustment", reader("sum_total_adjustment").ToString()},
                                                        {"sum_total_plus_adjustment", reader("sum_total_plus_adjustment").ToString()},
                                                        {"line1", reader("line1").ToString()},
                                                        {"srm_response", reader("srm_response").ToString()},
                                                        {"response_transaction", reader("response_transaction").ToString()},
                                                        {"jsonToSend", reader("jsonToSend").ToString()},
                                                        {"training_mode", reader("training_mode").ToString()},
                                                        {"url_QrCode", reader("url_QrCode").ToString()},
                                                        {"url_rawQrCode", reader("url_rawQrCode").ToString()}
                                                    }
                            reports.Add(report)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Manejo de excepciones: imprimir el mensaje de error
            Console.WriteLine("Error retrieving reports: " & ex.Message)
        End Try

        Return reports


    End Function

    ''' <summary>
    ''' Loads one report of the current cashier by id, plus four values taken from its JSON columns.
    ''' StatusCode and StatusDescription come from srm_response, and ProchainCasEssai and NoDoc from
    ''' response_transaction. A key missing from the JSON gives NULL for that column.
    ''' </summary>
    Function NORRELIX_GetUSerReportFromDB(IDREPORT As Integer) As Object
        Dim sql As String = "
                     SELECT `pos_user_reports`.`id`,
                            `pos_user_reports`.`year`,
                            `pos_user_reports`.`idcashier`,
                            `pos_user_reports`.`mandatary`,
                            `pos_user_reports`.`no_tps`,
                            `pos_user_reports`.`no_tvq`,
                            `pos_user_reports`.`user_name`,
                            `pos_user_reports`.`address`,
                            `pos_user_reports`.`address2`,
                            `pos_user_reports`.`last_trans_id`,
                            `pos_user_reports`.`last_trans_id_total`,
                            `pos_user_reports`.`last_trans_id_FormImpr`,
                            `pos_user_reports`.`last_trans_id_dest`,
                            `pos_user_reports`.`last_trans_id_created`,
                            `pos_user_reports`.`last_trans_id_websrm_processed`,
                            `pos_user_reports`.`last_trans_id_notrans`,
                            `pos_user_reports`.`idapprl`,
                            `pos_user_reports`.`sev`,
                            `pos_user_reports`.`version`,
                            `pos_user_reports`.`user_login_at`,
                            `pos_user_reports`.`report_created_at`,
                            `pos_user_reports`.`sum_total_notrans`,
                            `pos_user_reports`.`sum_total_notrans_paid`,
                            `pos_user_reports`.`sum_subtotal`,
                            `pos_user_reports`.`sum_total_tps`,
                            `pos_user_reports`.`sum_total_tvq`,
                            `pos_user_reports`.`sum_total`,
                            `pos_user_reports`.`sum_total_adjustment`,
                            `pos_user_reports`.`sum_total_plus_adjustment`,
                            `pos_user_reports`.`line1`,
                            `pos_user_reports`.srm_response,
                            `pos_user_reports`.response_transaction ,
                            `pos_user_reports`.jsonToSend ,
                            `pos_user_reports`.training_mode,
                            `pos_user_reports`.url_QrCode ,
                            `pos_user_reports`.url_rawQrCode,
                             JSON_UNQUOTE(JSON_EXTRACT(pos_user_reports.srm_response, '$.StatusCode')) AS StatusCode,
                             JSON_UNQUOTE(JSON_EXTRACT(pos_user_reports.srm_response, '$.StatusDescription')) AS StatusDescription,
                             JSON_UNQUOTE(JSON_EXTRACT(pos_user_reports.response_transaction, '$.ProchainCasEssai')) AS ProchainCasEssai,
                             JSON_UNQUOTE(JSON_EXTRACT(pos_user_reports.response_transaction, '$.NoDoc')) AS NoDoc                             
                        FROM pos_user_reports                          
                          WHERE  pos_user_reports.id = " & IDREPORT.ToString & "
                            AND  pos_user_reports.idcashier  = " & Principal.IdCashier.ToString

        Dim reports As List(Of Object) = DataBase.GetObjectsFromQuery(sql)

        ' Verificar si se obtuvieron resultados y devolver el primer elemento
        If reports IsNot Nothing AndAlso reports.Count > 0 Then
            Return reports(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Finds the norrelix_parameters row whose JSON attributes.name equals P_Param and returns its
    ''' attributes.value. The name is escaped with MySqlHelper.EscapeString before it is quoted into
    ''' the SQL.
    ''' </summary>
    Function NORRELIX_GET_PARAMTER(P_Param) As String
        ' P_Param has no declared type, so it arrives as Object, and Convert.ToString turns it
        ' into text before escaping. The comparison is made against the unquoted JSON string, so
        ' the name must match exactly as stored.
        Dim SQL_GET As String = "
                     SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.value')) AS valor                             
                       FROM norrelix_parameters
                      WHERE JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.name')) = '" + MySqlHelper.EscapeString(Convert.ToString(P_Param)) + "'"


        Dim value As String = DatabaseSql.ExecuteFunctionString(SQL_GET)

        Return value

    End Function

    ''' <summary>
    ''' Loads one purchase header of the current cashier. PrintText is made by joining line1 to
    ''' line4, with a NULL line counting as empty. Returns the first row, or Nothing when no
    ''' purchase matches.
    ''' </summary>
    Function NORRELIX_GetOrderFromDB(OrderNumber As Integer) As Object
        Dim d_number As Integer = OrderNumber

        Dim sql As String = "
                          SELECT 
                                 p.idpurchase,
                                 p.fecha,
                                 p.items,
                                 p.taxtps,
                                 p.taxtvq,
                                 p.total,
                                 p.totalamountpay,
                                 p.vuelto,
                                 p.amountpaytip,
                                 p.subtotal,
                                 p.adjustment,                     
                                 p.idtrans,
                                 p.typepayment typepayment,
                                 p.training_mode,
                                 p.idtrans_version,
                                 p.status,
                                 p.printed,
                                 p.modImpr,
                                 p.formImpr,
                                 p.utc,
                                 p.utc_websrm,
                                 p.end_cycle,
                                 p.idtrans_prefix as idtrans_prefix,
                                 concat(ifnull(p.line1,''),ifnull(p.line2,''),ifnull(p.line3,''),ifnull(p.line4,'')) PrintText ,
                                 p.SentToRevenueQuebec 
                           FROM  pos_purchases p                             
                          WHERE  p.idpurchase = " & d_number.ToString & "
                            AND  p.idcashier  = " & Principal.IdCashier.ToString

        Dim orderData As List(Of Object)
        orderData = DataBase.GetObjectsFromQuery(sql)

        If orderData IsNot Nothing AndAlso orderData.Count > 0 Then
            Return orderData(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' DateDiff with "m" counts calendar month boundaries between now and the date, not whole
    ''' months: from the last day of one month to the first of the next it counts 1. A date already
    ''' past gives zero or less, which returns True for any months value of 0 or more. Text that
    ''' Date.TryParse cannot read in the current culture returns False. With months 2, a date three
    ''' boundaries away returns False and one two boundaries away returns True.
    ''' </summary>
    Function CertificateIsAboutToExpireFromNow(inputDate As String, months As Integer) As Boolean
        Dim parsedDate As Date
        Dim result As Boolean

        If Date.TryParse(inputDate, parsedDate) Then
            Dim roundedMonths As Integer = DateDiff("m", DateTime.Now, parsedDate)

            result = roundedMonths <= months
        Else
            result = False
        End If

        Return result
    End Function

    ''' <summary>
    ''' Has no return type, so it returns Object, and since no value is assigned it returns Nothing.
    ''' It writes Eastern time details to the console, then calls MYTimeZoneDiffQuebec, which sets
    ''' the Principal time-zone fields. FindSystemTimeZoneById throws TimeZoneNotFoundException when
    ''' the machine lacks the Windows zone id "Eastern Standard Time".
    ''' </summary>
    Function GetQuebecTimeZone()



        Dim quebecTimeZoneId As String = "Eastern Standard Time" ' Timezone ID for Quebec

        ' Find the Quebec timezone
        Dim quebecTimeZone As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById(quebecTimeZoneId)

        ' Get the current time in Quebec
        Dim quebecTime As DateTime = TimeZoneInfo.ConvertTimeFromUtc(DateTime.UtcNow, quebecTimeZone)

        ' Output the Quebec timezone and the current time in Quebec
        Console.WriteLine("Timezone: " & quebecTimeZone.DisplayName)
        Console.WriteLine("Current Time in Quebec: " & quebecTime.ToString("yyyy-MM-dd HH:mm:ss"))

        MYTimeZoneDiffQuebec()

    End Function

    ''' <summary>
    ''' Sets Principal.NORRELIX_TIME_ZONE from the machine's zone and Principal.WEBSRM_TIME_ZONE from
    ''' Eastern time. When the two zones match, the same assignments are made and only the console
    ''' text differs.
    ''' </summary>
    Function MYTimeZoneDiffQuebec()
        ' Obtener la zona horaria local del sistema
        Dim localTimeZone As TimeZoneInfo = TimeZoneInfo.Local

        ' Obtener la zona horaria de Quebec (Eastern Time)
        Dim quebecTimeZone As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById("Eastern Standard Time")

        ' Comparar las zonas horarias
        If localTimeZone.Id <> quebecTimeZone.Id Then
            ' Mostrar las zonas horarias si son diferentes
            Console.WriteLine("The local machine is in a different timezone than Quebec.")
            Console.WriteLine("Local Timezone: " & localTimeZone.DisplayName)
            Console.WriteLine("Quebec Timezone: " & quebecTimeZone.DisplayName)

            ' BaseUtcOffset.ToString gives forms like "-05:00:00"; dropping the last three
            ' characters leaves "-05:00", so the field becomes "UTC-05:00". Positive offsets carry
            ' no sign, so 05:30:00 becomes "UTC05:30". BaseUtcOffset is the standard offset, so
            ' Eastern stays -05:00 during daylight saving.
            If localTimeZone.BaseUtcOffset.ToString.Length >= 3 Then

                Dim lcTimeZone As String = localTimeZone.BaseUtcOffset.ToString.Substring(0, localTimeZone.BaseUtcOffset.ToString.Length - 3)
                Dim gCTimeZone As String = quebecTimeZone.BaseUtcOffset.ToString.Substring(0, quebecTimeZone.BaseUtcOffset.ToString.Length - 3)

                'SEV TimeZone
                Principal.NORRELIX_TIME_ZONE = "UTC" & lcTimeZone

                'NORRELIX TimeZone
                Principal.WEBSRM_TIME_ZONE = "UTC" & gCTimeZone

            Else
                ' This branch stores the raw offset text without the UTC prefix and leaves
                ' Principal.WEBSRM_TIME_ZONE unchanged.
                Principal.NORRELIX_TIME_ZONE = localTimeZone.BaseUtcOffset.ToString
            End If

        Else
            ' Si las zonas horarias son iguales, mostrar información
            Console.WriteLine("The local machine is in the same timezone as Quebec.")
            Console.WriteLine("Timezone: " & localTimeZone.DisplayName)

            Dim lcTimeZone As String = localTimeZone.BaseUtcOffset.ToString.Substring(0, localTimeZone.BaseUtcOffset.ToString.Length - 3)
            Dim gCTimeZone As String = quebecTimeZone.BaseUtcOffset.ToString.Substring(0, quebecTimeZone.BaseUtcOffset.ToString.Length - 3)

            'SEV TimeZone
            Principal.NORRELIX_TIME_ZONE = "UTC" & lcTimeZone

            'NORRELIX TimeZone
            Principal.WEBSRM_TIME_ZONE = "UTC" & gCTimeZone

        End If

    End Function

    ''' <summary>
    ''' Turns every comma into a dot so that a decimal comma reaches MySQL as a dot: "12,50" becomes
    ''' "12.50". Declared without a return type, it returns the String typed as Object.
    ''' </summary>
    Function CleanDotsCommas(P_str As String)
        Dim myStr As String = P_str

        Return Replace(myStr, ",", ".")
    End Function
    Function GetParametersJson(cmd As MySqlCommand) As String
        Dim jsonObj As New JObject()

        For Each param As MySqlParameter In cmd.Parameters
            jsonObj.Add(param.ParameterName.TrimStart("@"), JToken.FromObject(param.Value))
        Next

        Return jsonObj.ToString()
    End Function

    ''' <summary>
    ''' Calls the stored procedure NORRELIX_CREATE_ORDER with 33 named parameters. These are the
    ''' caller's amounts and flags, plus cashier, batch (Principal.PID), user, e-commerce name and
    ''' payment info taken from Principal. Returns True when anything in the call fails and False on
    ''' success.
    ''' </summary>
    Function NORRELIX_CREATE_ORDER(P_TIPO_PAGO As String, P_TOTAL_PAGADO As String, P_VUELTO As String,
                               P_TOTAL_TIP As String, P_TOTAL_CASH As String, P_TOTAL_DEBIT As String,
                               P_TOTAL_CREDIT As String, P_TOTAL_CHEQUE As String, P_TOTAL_GIFTCARD As String,
                               P_SUBTOTAL As String, P_TOTAL_TPS As String, P_TOTAL_TVQ As String,
                               P_TOTAL As String, P_TOTAL_DISCOUNT As String, P_DISCOUNT_PERC As String,
                               P_EXTRA_DEBIT As String, P_TOTAL_CASH_BACK As String, P_TOTAL_ECOM As String,
                               P_TOTAL_ROUNDED As String, P_TRAINING_MODE As String,
                               P_REF_MOD_PURCHASEID As String,
                               P_FORMIMPR As String, P_MOD_IMPR As String, P_STATUS As String,
                               P_TIMEZONE As String, P_UTC_WEBSRM As String, P_END_CYCLE As String) As Boolean
        Dim ERROR_FLAG As Boolean = False
        Dim sql As String = " CALL NORRELIX_CREATE_ORDER(
                                @P_TYPE_PAYMENT,     @P_TOTAL_PAGADO,  @P_VUELTO,
                                @P_TOTAL_TIP,        @P_TOTAL_CASH,         @P_TOTAL_DEBIT,
                                @P_TOTAL_CREDIT,     @P_TOTAL_CHEQUE,       @P_TOTAL_GIFTCARD,
                                @P_ID_CASHIER,       @P_SUB_TOTAL,          @P_TOTAL_TPS,
                                @P_TOTAL_TVQ,        @P_TOTAL,              @P_TOTAL_DISCOUNT,
                                @P_DISCOUNT_PERC,    @P_EXTRA_DEBIT,        @P_CASHIER_BATCH,
                                @P_USER_ID,          @P_TOTAL_CASH_BACK,    @P_WEB_ORDER_ID,
                                @P_TOTAL_ECOM     ,  @P_TOTAL_ROUNDED,      
                                @P_TRAINING_MODE,    @P_REF_MOD_PURCHASEID, 
                                @P_FORMIMPR,         @P_MOD_IMPR,           @P_STATUS, 
                                @P_UTC,              @P_UTC_WEBSRM,         @P_END_CYCLE,
                                @P_NORRELIX_PAYMENT_INFO, @P_NORRELIX_PAYMENT_INFO_ID                                
                            );"
        Dim conn As New MySqlConnection()
        conn.ConnectionString = Principal.Coneccion
        Dim cmd As MySqlCommand = New MySqlCommand(sql, conn)

        Try
            ' The connection opens before any parameter is added, so a connection failure is
            ' logged with an empty parameter list.
            conn.Open()

            ' Agregar parámetros al comando
            cmd.Parameters.AddWithValue("@P_TYPE_PAYMENT", P_TIPO_PAGO)
            ' Amount arguments pass through CleanDotsCommas so decimal commas become dots, while
            ' text flags such as training mode, status and print form go through as given. Binding
            ' is by name, so these calls need not follow the order of the CALL list; MOD_IMPR, for
            ' instance, is added before FORMIMPR.
            cmd.Parameters.AddWithValue("@P_TOTAL_PAGADO", CleanDotsCommas(P_TOTAL_PAGADO))
            cmd.Parameters.AddWithValue("@P_VUELTO", CleanDotsCommas(P_VUELTO))
            cmd.Parameters.AddWithValue("@P_TOTAL_TIP", CleanDotsCommas(P_TOTAL_TIP))
            cmd.Parameters.AddWithValue("@P_TOTAL_CASH", CleanDotsCommas(P_TOTAL_CASH))
            cmd.Parameters.AddWithValue("@P_TOTAL_DEBIT", CleanDotsCommas(P_TOTAL_DEBIT))
            cmd.Parameters.AddWithValue("@P_TOTAL_CREDIT", CleanDotsCommas(P_TOTAL_CREDIT))
            cmd.Parameters.AddWithValue("@P_TOTAL_CHEQUE", CleanDotsCommas(P_TOTAL_CHEQUE))
            cmd.Parameters.AddWithValue("@P_TOTAL_GIFTCARD", CleanDotsCommas(P_TOTAL_GIFTCARD))
            cmd.Parameters.AddWithValue("@P_ID_CASHIER", Principal.IdCashier.ToString())
            cmd.Parameters.AddWithValue("@P_SUB_TOTAL", CleanDotsCommas(P_SUBTOTAL))
            cmd.Parameters.AddWithValue("@P_TOTAL_TPS", CleanDotsCommas(P_TOTAL_TPS))
            cmd.Parameters.AddWithValue("@P_TOTAL_TVQ", CleanDotsCommas(P_TOTAL_TVQ))
            cmd.Parameters.AddWithValue("@P_TOTAL", CleanDotsCommas(P_TOTAL))
            cmd.Parameters.AddWithValue("@P_TOTAL_DISCOUNT", CleanDotsCommas(P_TOTAL_DISCOUNT))
            cmd.Parameters.AddWithValue("@P_DISCOUNT_PERC", CleanDotsCommas(P_DISCOUNT_PERC))
            cmd.Parameters.AddWithValue("@P_EXTRA_DEBIT", CleanDotsCommas(P_EXTRA_DEBIT))
            cmd.Parameters.AddWithValue("@P_CASHIER_BATCH", Principal.PID.ToString())
            cmd.Parameters.AddWithValue("@P_USER_ID", Principal.CurrentUser.id.ToString())
            cmd.Parameters.AddWithValue("@P_TOTAL_CASH_BACK", CleanDotsCommas(P_TOTAL_CASH_BACK))
            ''''''SI LA ORDEN ES Ecommer Se manda el Nombre/ID de Ecommers 
            If Principal.FormaVender.NORRELIX_PROCESSING_ECOM Then
                ' The web order id is bound in both branches, to the e-commerce name for an
                ' e-commerce sale and to "" otherwise, because the CALL lists it in every case.
                cmd.Parameters.AddWithValue("@P_WEB_ORDER_ID", Principal.FormaVender.NORRELIX_PROCESSING_ECOM_NAME)
            Else
                cmd.Parameters.AddWithValue("@P_WEB_ORDER_ID", "")
            End If

            cmd.Parameters.AddWithValue("@P_TOTAL_ECOM", CleanDotsCommas(P_TOTAL_ECOM))
            cmd.Parameters.AddWithValue("@P_TOTAL_ROUNDED", CleanDotsCommas(P_TOTAL_ROUNDED))
            cmd.Parameters.AddWithValue("@P_TRAINING_MODE", P_TRAINING_MODE)
            cmd.Parameters.AddWithValue("@P_REF_MOD_PURCHASEID", P_REF_MOD_PURCHASEID)
            cmd.Parameters.AddWithValue("@P_MOD_IMPR", P_MOD_IMPR)
            cmd.Parameters.AddWithValue("@P_FORMIMPR", P_FORMIMPR)
            cmd.Parameters.AddWithValue("@P_STATUS", P_STATUS)
            cmd.Parameters.AddWithValue("@P_UTC_WEBSRM", P_UTC_WEBSRM)
            cmd.Parameters.AddWithValue("@P_UTC", P_TIMEZONE)
            cmd.Parameters.AddWithValue("@P_END_CYCLE", P_END_CYCLE)

            cmd.Parameters.AddWithValue("@P_NORRELIX_PAYMENT_INFO", Principal.NORRELIX_PAYMENT_INFO)
            cmd.Parameters.AddWithValue("@P_NORRELIX_PAYMENT_INFO_ID", Principal.NORRELIX_PAYMENT_INFO_ID)



            ' Ejecutar el comando de inserción
            Dim reader As MySqlDataReader = cmd.ExecuteReader()

        Catch ex As Exception
            ' On failure the user sees the message. The log record gets the SQL text, the bound
            ' parameters as JSON and the error message, tagged with this module and the current
            ' method name.
            ERROR_FLAG = True
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & sql & " " & GetParametersJson(cmd) & ex.Message, "NORRELIX_MODULE", System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

        ' A failed Open leaves the state Closed, so this block only runs when the connection did
        ' open.
        If conn.State = ConnectionState.Open Then
            conn.Close()
            conn.Dispose()
        End If
        ' True means failure, the reverse of a success flag, so callers continue only on False.
        Return ERROR_FLAG
    End Function


    ''' <summary>
    ''' Same contract as NORRELIX_CREATE_ORDER: True means the procedure call failed. The purchase id
    ''' also goes through CleanDotsCommas.
    ''' </summary>
    Function NORRELIX_PARTIAL_REFUND(P_IDPURCHASE As String, P_TOTAL_TPS As String, P_TOTAL_TVQ As String, P_SUB_TOTAL As String, P_TOTAL As String, P_FORMIMPR As String, P_TIMEZONE As String, P_UTC_WEBSRM As String) As Boolean
        Dim ERROR_FLAG As Boolean = False
        Dim sql As String = " 
                           CALL NORRELIX_PARTIAL_REFUND(
                                @P_IDCASHIER,   @P_IDPURCHASE,  @P_TOTAL_TPS,
                                @P_TOTAL_TVQ,   @P_SUB_TOTAL ,  @P_TOTAL,
                                @P_FORMIMPR ,   @P_UTC,         @P_UTC_WEBSRM
                            );"
        Dim conn As New MySqlConnection()
        conn.ConnectionString = Principal.Coneccion
        Dim cmd As MySqlCommand = New MySqlCommand(sql, conn)

        Try
            conn.Open()

            ' Agregar parámetros al comando
            cmd.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString())
            cmd.Parameters.AddWithValue("@P_IDPURCHASE", CleanDotsCommas(P_IDPURCHASE))
            cmd.Parameters.AddWithValue("@P_TOTAL_TPS", CleanDotsCommas(P_TOTAL_TPS))
            cmd.Parameters.AddWithValue("@P_TOTAL_TVQ", CleanDotsCommas(P_TOTAL_TVQ))
            cmd.Parameters.AddWithValue("@P_SUB_TOTAL", CleanDotsCommas(P_SUB_TOTAL))
            cmd.Parameters.AddWithValue("@P_TOTAL", CleanDotsCommas(P_TOTAL))
            cmd.Parameters.AddWithValue("@P_FORMIMPR", P_FORMIMPR)
            cmd.Parameters.AddWithValue("@P_UTC_WEBSRM", P_UTC_WEBSRM)
            cmd.Parameters.AddWithValue("@P_UTC", P_TIMEZONE)

            ' Ejecutar el comando de inserción
            Dim reader As MySqlDataReader = cmd.ExecuteReader()

        Catch ex As Exception
            ' Errors are handled as in NORRELIX_CREATE_ORDER: a message box, a log line with the
            ' SQL and parameters, and True returned.
            ERROR_FLAG = True
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & sql & " " & GetParametersJson(cmd) & ex.Message, "NORRELIX_MODULE", System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

        If conn.State = ConnectionState.Open Then
            conn.Close()
            conn.Dispose()
        End If
        Return ERROR_FLAG
    End Function

    ''' <summary>
    ''' True means the call failed. It calls the procedure NORRELIX_USER_REPORT for the given year and
    ''' the current cashier.
    ''' </summary>
    Function NORRELIX_USER_REPORTS(P_YEAR As String) As Boolean
        Dim ERROR_FLAG As Boolean = False
        Dim sql As String = " 
                           CALL NORRELIX_USER_REPORT(
                                @P_YEAR, 
                                @P_IDCASHIER
                            );"
        Dim conn As New MySqlConnection()
        conn.ConnectionString = Principal.Coneccion
        Dim cmd As MySqlCommand = New MySqlCommand(sql, conn)

        Try
            conn.Open()

            ' Agregar parámetros al comando
            cmd.Parameters.AddWithValue("@P_YEAR", CleanDotsCommas(P_YEAR))
            cmd.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString())

            ' Ejecutar el comando de inserción
            Dim reader As MySqlDataReader = cmd.ExecuteReader()

        Catch ex As Exception
            ' Same failure path as the other procedure wrappers: a message box, a log line with
            ' the SQL and parameters as JSON, and True returned.
            ERROR_FLAG = True
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & sql & " " & GetParametersJson(cmd) & ex.Message, "NORRELIX_MODULE", System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

        If conn.State = ConnectionState.Open Then
            conn.Close()
            conn.Dispose()
        End If
        Return ERROR_FLAG
    End Function

End Module
