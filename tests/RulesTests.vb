Imports Norrolio

''' <summary>
''' The rules the jobs rest on, through the program's own functions.
''' </summary>
Public Class RulesTests

    <Fact>
    Public Sub Taxes_are_fractions_of_the_subtotal_rounded_to_the_cent()
        ' The rates are set on the shared main form first, and the expected taxes follow from
        ' them.
        Ui.Run(Sub()
                   Programa.P.PercentageTPS = 0.05D
                   Programa.P.PercentageTVQ = 0.09975D
                   Assert.Equal(0.5D, DataBase.NORRELIX_GetTotalTps(10D))
                   ' 10.03 × 0.09975 = 1.0004925, which rounds to 1.00.
                   Assert.Equal(1.0D, DataBase.NORRELIX_GetTotalTvq(10.03D))
                   ' Half a cent rounds to the even cent.
                   Assert.Equal(0.12D, DataBase.NORRELIX_GetTotalTps(2.5D))
                   ' 2.7 × 0.05 = 0.135 goes up to 0.14, the even cent, while 2.5 × 0.05 = 0.125
                   ' goes down to 0.12.
                   Assert.Equal(0.14D, DataBase.NORRELIX_GetTotalTps(2.7D))
               End Sub)
    End Sub

    <Fact>
    Public Sub Padding_keeps_long_text_and_fills_short_text()
        Assert.Equal("  7", Codigos.LPAD2("7", 3, " "))
        ' Text already wider than the width comes back whole, not cut.
        Assert.Equal("12345", Codigos.LPAD2("12345", 3, " "))
        Assert.Equal("ab ", Codigos.RPAD("ab", 3))
        Assert.Equal("0042", Codigos.LPAD("42", 4, "0"))
    End Sub

    <Fact>
    Public Sub Upc_check_digit_and_cash_back_multiples()
        ' Digits in odd places (0,6,0,2,1,5) sum to 14, times 3 gives 42; even places (3,0,0,9,4)
        ' sum to 16; 58 leaves 8, and 10 − 8 gives 2.
        Assert.Equal("2", Codigos.GetCheckDigitBarcode("03600029145"))
        Assert.True(Codigos.VerificarCahsback(40, 10))
        Assert.False(Codigos.VerificarCahsback(45, 10))
        ' Only a whole multiple of the step passes: 45 is not a multiple of 10, and 40.5 is not
        ' whole.
        Assert.False(Codigos.VerificarCahsback(40.5, 10))
    End Sub

    <Fact>
    Public Sub Receipt_tags_choose_font_and_alignment_and_are_removed()
        Ui.Run(Sub()
                   Programa.P.printer_font = "DejaVu Sans Mono"
                   Dim linea As String = "##BLC##TOTAL"
                   ' The line is rewritten through the call: the tag is removed and the text is
                   ' padded to 23 characters.
                   Dim fuente As Font = NORRELIX_Module.GetFontToUsePrintFormat(linea)
                   Assert.True(fuente.Bold)
                   Assert.Equal(15.0F, fuente.Size)
                   Assert.Equal("TOTAL", linea.Trim())
                   Assert.Equal(23, linea.Length)
                   Dim derecha As String = "##ISR##x"
                   fuente = NORRELIX_Module.GetFontToUsePrintFormat(derecha)
                   Assert.True(fuente.Italic)
                   ' This tag gives italic and right-aligns the text in 38 characters.
                   Assert.Equal(New String(" "c, 37) & "x", derecha)
               End Sub)
    End Sub
End Class
