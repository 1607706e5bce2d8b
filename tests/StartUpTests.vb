Imports Norrolio

''' <summary>
''' The start: connection file, settings by machine name, login accepted and refused.
''' </summary>
Public Class StartUpTests

    <Fact>
    Public Sub Start_reads_the_connection_file_and_this_machine_settings()
        Ui.Run(Sub()
                   Programa.Iniciar()
                   Dim p = Programa.P
                   ' The connection is cleared so the check proves ReadConfigConexionFile rebuilds
                   ' it from the file Iniciar wrote.
                   p.Coneccion = Nothing
                   Codigos.ReadConfigConexionFile()
                   Assert.Equal(Programa.Conexion, p.Coneccion)
                   Assert.Equal(1, p.IdCashier)
                   Assert.Equal("Norrolio", p.PrinterName)
                   Assert.Equal(0.05D, p.PercentageTPS)
                   Assert.Equal(0.09975D, p.PercentageTVQ)
                   Assert.Equal("http://127.0.0.1:" & Programa.PuertoBackOffice, p.BackOfficeURL)
                   Assert.Equal(10, p.NORRELIX_SHIPMENT_PRODUCT.IDProduct)
                   Assert.Equal("0000-0000-0001", p.RevenuQuebecIdentifiers.idapprl)
                   Assert.Equal("Café Norrolio inc.", p.Mandatary.name)
                   Assert.True(p.RevenueQuebecValid)
                   Assert.StartsWith("UTC", p.WEBSRM_TIME_ZONE)
               End Sub)
    End Sub

    <Fact>
    Public Sub Login_accepts_the_right_password_and_logs_it()
        Ui.Run(Sub()
                   Programa.Iniciar()
                   ' Audit rows for user 1 are counted first, so the login must add exactly one.
                   Dim antes = CLng(Programa.Valor("SELECT COUNT(*) FROM pos_audit_users WHERE users_id = '1'"))
                   Assert.True(Programa.P.Login("1", "1234"))
                   Assert.Equal("Marie Tremblay", Programa.P.CurrentUser.full_name)
                   Assert.Equal("Marie Tremblay", Programa.P.LabelUser.Text)
                   Assert.Equal("567891234RT0001", Programa.P.CurrentRevenueUser.GST)
                   Assert.Equal(antes + 1, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_audit_users WHERE users_id = '1'")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Leaving_the_sell_screen_brings_the_main_window_back()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' While the sell screen is open, the main window is hidden and b14 is disabled.
                   Assert.False(Programa.P.Visible)
                   Assert.False(Programa.P.b14.Enabled)
                   ' The exit is confirmed before ButtonSalir is pressed.
                   Venta.Confirmar()
                   Venta.Boton(v, "ButtonSalir")
                   Assert.True(v.IsDisposed, "sell screen closed")
                   Assert.True(Programa.P.Visible, "main window shown")
                   Assert.True(Programa.P.b14.Enabled, "sell button enabled")
               End Sub)
    End Sub

    <Fact>
    Public Sub Login_refuses_a_wrong_password_or_a_non_numeric_user()
        Ui.Run(Sub()
                   Programa.Iniciar()
                   ' Each refusal shows a message, and it is answered before the call that raises
                   ' it.
                   Ui.Expect("DiaMensaje", Sub(f) Ui.Click(f, "ButtonX1"))
                   Assert.False(Programa.P.CheckUser("1", "nope"))
                   Ui.Expect("DiaMensaje", Sub(f) Ui.Click(f, "ButtonX1"))
                   Assert.False(Programa.P.CheckUser("abc", "1234"))
               End Sub)
    End Sub

    <Fact>
    Public Sub An_expired_password_asks_for_a_new_one_first()
        Ui.Run(Sub()
                   Programa.Iniciar()
                   ' User 2's password is expired. The change dialog is dismissed with ButtonX1,
                   ' so the login fails.
                   Ui.Expect("DiaPasswordChange", Sub(f) Ui.Click(f, "ButtonX1"))
                   Assert.False(Programa.P.CheckUser("2", "abcd"))
               End Sub)
    End Sub

    <Fact>
    Public Sub An_expired_password_changed_at_login_replaces_the_old_one()
        Ui.Run(Sub()
                   Programa.Iniciar()
                   ' User 3's expired password 3333 is accepted once 43 is entered twice in the
                   ' change dialog.
                   Programa.NuevoPassword("3", "43")
                   Assert.True(Programa.P.CheckUser("3", "3333"))
                   Programa.PasswordCambiado("3", "43", "3333")
               End Sub)
    End Sub
End Class
