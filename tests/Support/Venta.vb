Imports Norrolio

''' <summary>
''' The sell screen as a cashier uses it: opened from Principal's b14 with a cashier period open,
''' product tiles touched, buttons clicked.
''' </summary>
Public Module Venta

    Public Function Abrir() As PrFormSell
        Programa.Iniciar()
        Dim venta As PrFormSell = Programa.P.FormaVender
        If venta Is Nothing OrElse venta.IsDisposed Then
            If CInt(Programa.Valor("SELECT app_get_CajaAbierta(1)")) <> 1 Then
                Programa.Ejecutar("CALL APP_GET_OpenCashier('1', 1, 100, 500, 300, 'tests')")
            End If
            Ui.Click(Programa.P.b14)
            venta = Programa.P.FormaVender
        End If
        Limpiar(venta)
        Return venta
    End Function

    ''' <summary>Leaves the cart empty, as after a sale.</summary>
    Public Sub Limpiar(venta As PrFormSell)
        GetType(PrFormSell).GetMethod("LimpiarVenta", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(venta, {venta.DataGridView1})
    End Sub

    ''' <summary>Touches the product's tile.</summary>
    Public Sub Tocar(venta As PrFormSell, idProducto As Integer)
        Ui.Click(venta.ArregloProductos(venta.BuscarIndice(idProducto)).Imagen)
    End Sub

    Public Sub Boton(venta As PrFormSell, nombre As String)
        Ui.Click(venta, nombre)
    End Sub

    Public Function Fila(venta As PrFormSell, indice As Integer) As DataGridViewRow
        Return venta.DataGridView1.Rows(indice)
    End Function

    ''' <summary>Answers the number pad with a value.</summary>
    Public Sub Teclear(valor As String)
        Ui.Expect("DiaNumericoDecimal", Sub(f)
                                            Ui.Find(Of TextBox)(f, "Resultado").Text = valor
                                            Ui.Click(f, "OK_Button")
                                        End Sub)
    End Sub

    ''' <summary>Answers a DiaSeguro confirmation with OK.</summary>
    Public Sub Confirmar()
        Ui.Expect("DiaSeguro", Sub(f) Ui.Click(f, "ButtonX2"))
    End Sub

    Public Sub Aceptar(nombre As String)
        Ui.Expect(nombre, Sub(f) Ui.Click(f, "ButtonX1"))
    End Sub
End Module

Public Module Cobro
    ''' <summary>The receipt dialog after a sale (it also closes by itself).</summary>
    Public Sub Recibo()
        Ui.Expect("DiaRecibo", Sub(f) Ui.Click(f, "ButtonX2"), True)
    End Sub

    ''' <summary>Pays the cart with one tender through the pay button; billete is the note button.</summary>
    Public Sub Pagar(v As PrFormSell, tender As String, Optional billete As String = Nothing)
        Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "Button" & tender))
        Ui.Expect("DiaPayByCash", Sub(f)
                                      If billete Is Nothing Then Ui.Click(f, "OK_Button") Else Ui.Click(f, billete)
                                      Ui.Click(f, "ButtonX2")
                                  End Sub)
        Venta.Confirmar()
        Recibo()
        Venta.Boton(v, "ButtonVender")
    End Sub

    Public Function UltimaVenta() As Integer
        Return CInt(Programa.Valor("SELECT IFNULL(MAX(idpurchase), 0) FROM pos_purchases WHERE idcashier = 1"))
    End Function

    Public Function Campo(idpurchase As Integer, columna As String) As Object
        Return Programa.Valor("SELECT " & columna & " FROM pos_purchases WHERE idcashier = 1 AND idpurchase = @p0", idpurchase)
    End Function

    ''' <summary>
    ''' The text of a page printed since desde that holds all the marks, or "" (the printer's folder
    ''' may be shared, so every new page is read).
    ''' </summary>
    Public Function Impreso(desde As DateTime, ParamArray marcas() As String) As String
        Dim carpeta As String = If(Environment.GetEnvironmentVariable("NORROLIO_PDF_DIR"), IO.Path.Combine(Programa.RunDir, "pdf"))
        For i = 1 To 40
            For Each archivo In IO.Directory.GetFiles(carpeta, "*.pdf").Where(Function(a) IO.File.GetLastWriteTime(a) >= desde)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & archivo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If marcas.All(Function(m) texto.Contains(m)) Then Return texto
            Next
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    ''' <summary>The text of the newest printed receipt (a CUPS-PDF file) after the given time.</summary>
    Public Function UltimoPdf(desde As DateTime) As String
        Dim carpeta As String = If(Environment.GetEnvironmentVariable("NORROLIO_PDF_DIR"), IO.Path.Combine(Programa.RunDir, "pdf"))
        For i = 1 To 60
            Dim archivo = IO.Directory.GetFiles(carpeta, "*.pdf").Select(Function(a) New IO.FileInfo(a)).Where(Function(a) a.LastWriteTime >= desde AndAlso a.Length > 0).OrderBy(Function(a) a.LastWriteTime).LastOrDefault()
            If archivo IsNot Nothing Then
                Threading.Thread.Sleep(500)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & archivo.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                Return texto
            End If
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function
End Module
