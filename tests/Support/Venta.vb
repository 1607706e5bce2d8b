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
