Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports System.IO

Module Codigos

    ''' <summary>
    ''' Looks up the product whose JSON attributes field has a "sku" equal to the given value. A
    ''' Nothing SKU is searched as an empty string, and quotes in the SKU are escaped before it is
    ''' put into the SQL text. The numeric result from ExecuteFunctionDouble becomes the Integer
    ''' return value.
    ''' </summary>
    Public Function BuscarIndiceSKU(ByVal SKU As String) As Integer
        Dim sql As String

        sql = " 
              select id 
                from norrelix_products p
               Where JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.sku')) ='" + MySqlHelper.EscapeString(If(SKU, "")) + "'"

        BuscarIndiceSKU = DatabaseSql.ExecuteFunctionDouble(sql)
    End Function

    ''' <summary>
    ''' Reads the "name" attribute of the product with this id. The id is an Integer, so it can be
    ''' concatenated into the query without quoting.
    ''' </summary>
    Public Function BuscarProductNameID(ByVal id As Integer) As String
        Dim sql As String

        sql = " 
              select JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.name'))
                from norrelix_products p
               Where id =" + id.ToString

        BuscarProductNameID = DatabaseSql.ExecuteFunctionString(sql)
    End Function

    ''' <summary>
    ''' Formats a value with two decimals and a comma as the decimal mark. For example, 1234.5 under
    ''' a culture that writes "1234.50" gives "1234,50". If the current culture already writes a
    ''' comma, the string has no "." to split on and is returned as it came from ToString.
    ''' </summary>
    Public Function NORRELIX_MY_DECIMALFORMAT(ByVal P_VALUE As Decimal) As String
        Dim WRETURN As String
        Dim PARTE_ENTERA As String
        Dim PARTE_DECIMAL As String

        WRETURN = P_VALUE.ToString("F2")
        Dim DECIMAL_STR() As String = WRETURN.Split(".")

        If (DECIMAL_STR.Length > 1) Then
            PARTE_ENTERA = DECIMAL_STR(0).Replace(",", ".")
            PARTE_DECIMAL = DECIMAL_STR(1)
            WRETURN = PARTE_ENTERA + "," + PARTE_DECIMAL
        Else
            WRETURN = DECIMAL_STR(0)
        End If

        Return WRETURN
    End Function

    ''' <summary>
    ''' Returns True as soon as a response stream from the public site can be opened. Any exception,
    ''' such as DNS, timeout or refusal, gives False. The call blocks the caller until the request
    ''' succeeds or fails.
    ''' </summary>
    Function IsConnectedToInternet() As Boolean
        Try
            Using client = New System.Net.WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Strips the listed "##...##" markers from the text and keeps everything else. inputText must
    ''' not be Nothing, because Replace is called on it directly.
    ''' </summary>
    Public Function ReplacePatterns(ByVal inputText As String) As String

        ' Define the list of string patterns to be removed
        Dim patternsToRemove As String() = {"##FS##", "##FM##", "##FB##", "##FX##", "##FBS##", "##FBM##", "##FBB##", _
                                            "##FBXB##", "##FBCS##", "##FBCM##", "##FBCB##", "##FBCXB##", _
                                            "##FCS##", "##FCM##", "##FCB##", "##FCXB##"}
        ' Replace each pattern with an empty string
        For Each pattern As String In patternsToRemove
            inputText = inputText.Replace(pattern, String.Empty)
        Next

        Return inputText
    End Function

    ''' <summary>
    ''' Opens the numeric keypad dialog with decimals allowed. It returns Old unless the user
    ''' confirms with non-empty text.
    ''' </summary>
    Public Function GEtKeyboarDecimal(ByVal Old As Double) As Decimal

        Dim I As New DiaNumericoDecimal
        I.Text = "Number"
        I.Decimales = True
        Dim LNumber As Double = Old

        ' And does not short-circuit, so Resultado.Text is read even when the dialog was
        ' cancelled. Val parses only the leading number with "." as the decimal mark, so "12abc"
        ' gives 12.
        If I.ShowDialog() = DialogResult.OK And I.Resultado.Text <> Nothing Then
            LNumber = Val(I.Resultado.Text)
        End If
        I.Dispose()

        GEtKeyboarDecimal = LNumber

    End Function

    ''' <summary>
    ''' Same flow as GEtKeyboarDecimal with decimals turned off. The Double from Val is converted to
    ''' Integer on assignment, which rounds any fraction.
    ''' </summary>
    Public Function GetKeyboardInteger(ByVal old As Integer) As Integer
        Dim I As New DiaNumericoDecimal
        I.Text = "Number"
        Dim LNumber As Integer = old
        I.Decimales = False
        If I.ShowDialog() = DialogResult.OK And I.Resultado.Text <> Nothing Then
            LNumber = Val(I.Resultado.Text)
        End If
        I.Dispose()

        GetKeyboardInteger = LNumber
    End Function

    ''' <summary>
    ''' Moves an existing file out of the way so PATH can be created fresh. The old file is renamed
    ''' by appending the time, so "log.txt" at 9:05:07 becomes "log.txt9 5 7.Txt". A failed move,
    ''' for example when that name already exists in the same second, is only written to the
    ''' console.
    ''' </summary>
    Public Sub vERIFICARrUTAaRCHIVO(ByVal PATH As String)
        Try
            ' Ensure that the target does not exist.
            If System.IO.File.Exists(PATH) Then
                System.IO.File.Move(PATH, PATH & TimeOfDay.Hour & " " & TimeOfDay.Minute & " " & TimeOfDay.Second & ".Txt")
            End If

        Catch e As Exception
            Console.WriteLine("The process failed: {0}", e.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Pads with spaces on the right up to longitud characters. Longer strings come back unchanged.
    ''' A Nothing input has length 0, so it becomes longitud spaces.
    ''' </summary>
    Public Function RPAD(ByVal cadena As String, ByVal longitud As Integer) As String
        Dim lon1, I As Integer
        Dim res As String

        lon1 = Len(cadena)
        res = cadena
        If lon1 > longitud Then
            Return (res)
        End If

        For I = lon1 To longitud - 1
            res = res & " "
        Next

        Return (res)

    End Function

    ''' <summary>
    ''' A Nothing or empty string gives 0, because VB compares Nothing equal to "". Any other text
    ''' goes through CDbl, which throws if the text is not numeric.
    ''' </summary>
    Public Function NVL(ByVal sender As String) As Double
        If sender = Nothing Then
            NVL = 0
        Else
            NVL = CDbl(sender)
        End If
    End Function

    ''' <summary>
    ''' Produces the same result as the three-argument RPAD. The loop runs only when the string is
    ''' shorter than longitud.
    ''' </summary>
    Public Function RPAD2(ByVal cadena As String, ByVal longitud As Integer, ByVal caracter As String) As String
        Dim lon1, I As Integer
        Dim res As String

        lon1 = Len(cadena)
        res = cadena
        If lon1 < longitud Then
            For I = lon1 To longitud - 1
                res = res & caracter
            Next
        End If

        Return (res)
    End Function

    ''' <summary>
    ''' Appends caracter once per missing position. A multi-character caracter therefore overshoots
    ''' longitud: RPAD("ab", 4, "xy") gives "abxyxy".
    ''' </summary>
    Public Function RPAD(ByVal cadena As String, ByVal longitud As Integer, ByVal caracter As String) As String
        Dim lon1, I As Integer
        Dim res As String

        lon1 = Len(cadena)
        res = cadena
        If lon1 > longitud Then
            Return (res)
        End If

        For I = lon1 To longitud - 1
            res = res & caracter
        Next

        Return (res)
    End Function

    ''' <summary>
    ''' Left-pad counterpart of RPAD, prepending spaces. LPAD("7", 3) gives "  7".
    ''' </summary>
    Function LPAD(ByVal cadena As String, ByVal longitud As Integer) As String
        Dim lon1, I As Integer
        Dim res As String

        lon1 = Len(cadena)
        res = cadena
        If lon1 > longitud Then
            Return (res)
        End If

        For I = lon1 To longitud - 1
            res = " " & res
        Next

        Return (res)
    End Function

    ''' <summary>
    ''' Prepends caracter once per missing position, for example LPAD("7", 3, "0") gives "007".
    ''' Strings already longer than longitud are returned unchanged.
    ''' </summary>
    Function LPAD(ByVal cadena As String, ByVal longitud As Integer, ByVal caracter As String) As String
        Dim lon1, I As Integer
        Dim res As String

        lon1 = Len(cadena)
        res = cadena
        If lon1 > longitud Then
            Return (res)
        End If

        For I = lon1 To longitud - 1
            res = caracter & res
        Next

        Return (res)
    End Function

    Function LPAD2(ByVal cadena As String, ByVal longitud As Integer, ByVal caracter As String) As String
        Dim lon1, I As Integer
        Dim res As String

        lon1 = Len(cadena)
        res = cadena
        If lon1 < longitud Then
            For I = lon1 To longitud - 1
                res = caracter & res
            Next I
        End If

        Return (res)
    End Function

    ''' <summary>
    ''' Returns the smallest J of at least 1 whose square reaches X, which is the side of a square
    ''' grid that can hold X items. X = 10 gives 4 (16 ≥ 10), and any X ≤ 1 gives 1.
    ''' </summary>
    Function MatrixTamano(ByVal X As Object) As Integer
        Dim J As Integer = 0
        Dim Duplo As Boolean = False
        While (Duplo = False Or J = 1000)
            J = J + 1
            If (J * J) >= X Then
                Duplo = True
            End If
        End While
        Return J
    End Function

    ''' <summary>
    ''' Returns the smaller of the two values, and b when they are equal.
    ''' </summary>
    Function menor(ByVal a As Integer, ByVal b As Integer) As Integer
        Dim len1 As Integer = 0
        If a < b Then
            len1 = a
        Else
            len1 = b
        End If

        Return len1
    End Function

    ''' <summary>
    ''' Inverse of Encriptar: each character is moved back five code points, so "F" becomes "A". An
    ''' empty input leaves the result as Nothing.
    ''' </summary>
    Public Function desEncriptar(ByVal Enc As String) As String
        Dim i As Integer
        Dim c As Char
        desEncriptar = Nothing
        For i = 0 To Len(Enc) - 1
            c = Enc.Substring(i, 1)
            c = Chr(Asc(c) - 5)
            desEncriptar = desEncriptar & c
        Next i
    End Function

    ''' <summary>
    ''' Moves each character forward five code points, for example "A" becomes "F". Configuration
    ''' values are written in this form and read back through desEncriptar.
    ''' </summary>
    Public Function Encriptar(ByVal Enc As String) As String
        Dim i As Integer
        Dim c As Char
        Encriptar = Nothing
        For i = 0 To Len(Enc) - 1
            c = Enc.Substring(i, 1)
            c = Chr(Asc(c) + 5)
            Encriptar = Encriptar & c
        Next i
    End Function


    ''' <summary>
    ''' Loads an image file as a copy in memory, so the file is not held open while the image is shown.
    ''' </summary>
    Public Function ImagenSinBloqueo(ruta As String) As Image
        ' The caller owns the returned Bitmap and is responsible for disposing it.
        Using img As Image = Image.FromFile(ruta)
            Return New Bitmap(img)
        End Using
    End Function

    ''' <summary>
    ''' Draws directly onto the bitmap passed in, in dark red at (1,1), and returns that same
    ''' instance rather than a copy.
    ''' </summary>
    Public Function DrawText(Text As String, ByRef TextBitmap As Bitmap) As Bitmap
        Using TextBrush As New SolidBrush(Color.DarkRed)
            Using TextFont As New Font("Microsoft Sans Serif", 9, FontStyle.Regular)
                Using Graphics As Graphics = Graphics.FromImage(TextBitmap)
                    Graphics.DrawString(Text, TextFont, TextBrush, 1, 1)
                End Using
            End Using
        End Using
        Return TextBitmap
    End Function

    'cahsback
    Public Function VerificarCahsback(ByVal Num As Double, ByVal Multiplo As Double)
        Dim Result As Double
        Dim Entero As Double
        Dim Entero1 As Double

        Result = Math.Truncate(Num)
        If Num > Result Then
            Return (False)
        End If

        Entero = Num / Multiplo
        Entero1 = Num / Multiplo

        Entero = Math.Truncate(Entero)

        If Entero1 > Entero Then
            Return (False)
        End If

        Return (True)
    End Function

    ''' <summary>
    ''' Reads five lines in a fixed order: user, password, port, database and server. Each line is
    ''' decoded with desEncriptar and the result is assembled into Principal.Coneccion. If the file
    ''' is missing or a read fails, the error is swallowed and Principal.Coneccion keeps its
    ''' previous value.
    ''' </summary>
    Public Sub ReadConfigConexionFile()
        Dim o As StreamReader = Nothing
        If (System.IO.File.Exists(Principal.ConfigConexionFile)) Then
            Try
                o = New StreamReader(Principal.ConfigConexionFile)
                Dim tdisk As String
                Dim db As String
                Dim user As String
                Dim pass As String
                Dim port As String

                user = desEncriptar(o.ReadLine)
                pass = desEncriptar(o.ReadLine)
                port = desEncriptar(o.ReadLine)
                db = desEncriptar(o.ReadLine)
                tdisk = desEncriptar(o.ReadLine)

                Principal.Coneccion = "userid=" & user & ";password=" & pass & ";server=" & tdisk & ";PORT=" & port & ";database=" & db & ";Connection Timeout=300"
                o.Close()
            Catch ex As Exception
            Finally
                If o IsNot Nothing Then o.Close()
            End Try
        End If
    End Sub

    Public Sub ShowInfo(ByVal Title As String, ByVal PMensaje As String)
        Dim pop As New DiaPopUp
        pop.Mensaje = PMensaje
        pop.Title = Title
        pop.ShowDialog()
        pop.Dispose()
    End Sub

    ''' <summary>
    ''' Both ShowError overloads pass True, so the message always appears flagged as an error.
    ''' </summary>
    Public Sub ShowError(PMensaje As String)
        ShowMensaje(PMensaje, True)
    End Sub
    Public Sub ShowMensaje(PMensaje As String)
        Dim pop As New DiaMensaje
        pop.Message = PMensaje
        pop.ShowDialog()
        pop.Dispose()
    End Sub
    Public Sub ShowError(PMensaje As String, ByVal Err As Boolean)
        ShowMensaje(PMensaje, True)
    End Sub
    Public Sub ShowMensaje(PMensaje As String, ByVal Err As Boolean)
        Dim pop As New DiaMensaje
        pop.Message = PMensaje
        pop.Errors = Err
        pop.ShowDialog()
        pop.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike GEtKeyboarDecimal, OK with empty text returns Val("") = 0 instead of the old value.
    ''' ValorAnt is only read, never changed.
    ''' </summary>
    Public Function DialogoNumeroDecimal(ByRef ValorAnt As Double) As Double
        Dim DialogoNumerico As New DiaNumericoDecimal
        If DialogoNumerico.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DialogoNumeroDecimal = Val(DialogoNumerico.Resultado.Text)
        Else
            DialogoNumeroDecimal = ValorAnt
        End If
        DialogoNumerico.Dispose()
    End Function

    Public Function DialogoNumeroEntero(ByRef ValorAnt As Double) As Double
        Dim DialogoNumerico As New DiaNumericoDecimal
        DialogoNumerico.Decimales = False
        If DialogoNumerico.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DialogoNumeroEntero = Val(DialogoNumerico.Resultado.Text)
        Else
            DialogoNumeroEntero = ValorAnt
        End If
        DialogoNumerico.Dispose()
    End Function

    ''' <summary>
    ''' Computes a UPC-A style check digit from the first 11 characters. Fewer than 11 characters
    ''' makes Substring throw, and non-digits count as 0.
    ''' </summary>
    Function GetCheckDigitBarcode(ByVal Barcode As String) As String

        Dim Siguiente, Total, Sumaimpares, Sumapares As Integer
        Dim Modulo As Integer = 10
        Dim Checkcalc As Integer = 0


        Sumaimpares = Val(Barcode.Substring(0, 1)) + Val(Barcode.Substring(2, 1)) + _
                      Val(Barcode.Substring(4, 1)) + Val(Barcode.Substring(6, 1)) + _
                      Val(Barcode.Substring(8, 1)) + Val(Barcode.Substring(10, 1))

        ' The digits at positions 0, 2, 4, 6, 8 and 10 carry weight 3. Example "03600029145": 3×14
        ' + 16 = 58.
        Sumaimpares = Sumaimpares * 3

        Sumapares = Val(Barcode.Substring(1, 1)) + Val(Barcode.Substring(3, 1)) + _
                    Val(Barcode.Substring(5, 1)) + Val(Barcode.Substring(7, 1)) + _
                    Val(Barcode.Substring(9, 1))

        Total = Sumaimpares + Sumapares
        Siguiente = Total
        ' Counts up to the next multiple of 10, so 58 gives a check digit of 2 and a total already
        ' on a multiple gives 0.
        Do Until (Siguiente Mod Modulo) = 0
            Checkcalc = Checkcalc + 1
            Siguiente = Siguiente + 1
        Loop
        Return Checkcalc.ToString

    End Function

    Public Function YesNo(ByVal Mensaje As String) As Boolean
        Return GetYesNo(Mensaje)
    End Function

    ''' <summary>
    ''' Returns True only when the dialog closes with OK. Any other result, including closing the
    ''' window, counts as No.
    ''' </summary>
    Public Function GetYesNo(ByVal Mensaje As String) As Boolean
        Dim YesNo As New DiaYesNo
        YesNo.Label1.Text = Mensaje

        If YesNo.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GetYesNo = True
        Else
            GetYesNo = False
        End If
        YesNo.Dispose()
    End Function

End Module
