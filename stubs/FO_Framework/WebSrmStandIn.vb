' Part of the stand-in for FO_Framework.Demo (see Demo.vb): the small local logic that takes the place of the tax
' authority's WEB-SRM server and of the client's own signing and QR drawing. No network, no window.
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports QRCoder

Namespace FO_Framework

    Friend Module WebSrmStandIn

        ' First link of a chain: what DataBase.GetLast_preced_SentRevenueQuebec gives for an empty value.
        Friend ReadOnly EmptySignature As String = New String("="c, 88)

        ' Document and transaction numbers the server hands out: a sequence shown as "0000-0000-0000-0042".
        Friend Function FormatDocumentNumber(sequence As Long) As String
            Dim digits As String = Math.Abs(sequence).ToString("0000000000000000", CultureInfo.InvariantCulture)
            digits = digits.Substring(digits.Length - 16)
            Return digits.Substring(0, 4) & "-" & digits.Substring(4, 4) & "-" & digits.Substring(8, 4) & "-" & digits.Substring(12, 4)
        End Function

        ' Test cases run "GGG-NNN": the case after the previous one (rolling over to the next group after 999).
        ' Anything unreadable (none yet, "000.000") starts at "000-001".
        Friend Function NextTestCase(previous As String) As String
            Dim group As Integer = 0, number As Integer = 0
            Dim parts As String() = If(previous, "").Trim().Split("-"c)
            If parts.Length = 2 AndAlso Integer.TryParse(parts(0), NumberStyles.None, CultureInfo.InvariantCulture, group) _
               AndAlso Integer.TryParse(parts(1), NumberStyles.None, CultureInfo.InvariantCulture, number) Then
                number += 1
                If number > 999 Then
                    number = 1
                    group = (group + 1) Mod 1000
                End If
            Else
                group = 0
                number = 1
            End If
            Return group.ToString("000", CultureInfo.InvariantCulture) & "-" & number.ToString("000", CultureInfo.InvariantCulture)
        End Function

        ' Signature of one transaction: SHA-512 over the previous signature and the transaction's fields, in Base64
        ' (64 bytes give 88 characters, the length of the chain's placeholder).
        Friend Function Sign(previousSignature As String, ParamArray fields As String()) As String
            Dim data As String = If(previousSignature, "") & "|" & String.Join("|", fields)
            Using sha As SHA512 = SHA512.Create()
                Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(data)))
            End Using
        End Function

        ' New certificate serial number: 16 random bytes in upper-case hexadecimal (32 characters).
        Friend Function NewSerialNumber() As String
            Dim bytes(15) As Byte
            Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
                rng.GetBytes(bytes)
            End Using
            bytes(0) = CByte(bytes(0) And &H7F) ' a positive serial, as in X.509
            Dim sb As New StringBuilder()
            For Each b As Byte In bytes
                sb.Append(b.ToString("X2", CultureInfo.InvariantCulture))
            Next
            Return sb.ToString()
        End Function

        ' A URL-like text: scheme and path, then the fields as an escaped query string.
        Friend Function BuildQrText(kind As String, fields As IEnumerable(Of KeyValuePair(Of String, String))) As String
            Dim query As New List(Of String)
            For Each pair In fields
                query.Add(Uri.EscapeDataString(pair.Key) & "=" & Uri.EscapeDataString(If(pair.Value, "")))
            Next
            Return "websrm-standin://" & kind & "?" & String.Join("&", query)
        End Function

        ' Draws text as a QR code and writes it as a PNG at exactly the path the readers use, creating the folder.
        Friend Sub WriteQrPng(text As String, filePath As String)
            Dim folder As String = Path.GetDirectoryName(filePath)
            If Not String.IsNullOrEmpty(folder) Then Directory.CreateDirectory(folder)
            Using generator As New QRCodeGenerator()
                Using data As QRCodeData = generator.CreateQrCode(text, QRCodeGenerator.ECCLevel.M)
                    Using png As New PngByteQRCode(data)
                        File.WriteAllBytes(filePath, png.GetGraphic(6))
                    End Using
                End Using
            End Using
        End Sub

        ' Money as the server reads it: invariant, two decimals.
        Friend Function Money(value As Decimal) As String
            Return value.ToString("0.00", CultureInfo.InvariantCulture)
        End Function

        ' Numeric value of a field (Decimal, Double, Integer or invariant text); False when missing or not a number.
        Friend Function TryNumber(value As Object, ByRef result As Decimal) As Boolean
            result = 0D
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            Try
                If TypeOf value Is String Then
                    Return Decimal.TryParse(DirectCast(value, String).Trim(), NumberStyles.Number, CultureInfo.InvariantCulture, result)
                End If
                result = Convert.ToDecimal(value, CultureInfo.InvariantCulture)
                Return True
            Catch
                Return False
            End Try
        End Function

        ' A yyyyMMddHHmmss text from a 14-character text or a date; "" when neither.
        Friend Function Timestamp(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is DateTime Then Return DirectCast(value, DateTime).ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture)
            Dim s As String = value.ToString().Trim()
            Dim parsed As DateTime
            If s.Length = 14 AndAlso DateTime.TryParseExact(s, "yyyyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then Return s
            Return ""
        End Function

    End Module

End Namespace
