Imports Norrolio

''' <summary>
''' The lock screen and the Admin dialog of the sell screen.
''' </summary>
Public Class LockAdminTests

    <Fact>
    Public Sub The_lock_button_locks_until_a_right_password_and_the_unlocking_user_becomes_current()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' The audit count before locking. Locking and unlocking each add one row.
                   Dim antes = CLng(Programa.Valor("SELECT COUNT(*) FROM pos_audit_users"))
                   Dim boton As Button = Nothing
                   Ui.Expect("DiaUnlockScreen", Sub(f)
                                                    boton = Ui.Find(Of Button)(f, "ButtonUnlock")
                                                    Ui.Find(Of TextBox)(f, "UserIdText").Text = "1"
                                                    Ui.Find(Of TextBox)(f, "PasswordText").Text = "mauvais"
                                                    ' The message answer is registered before the wrong
                                                    ' password is tried. After that try the lock form
                                                    ' must still be showing.
                                                    Venta.Aceptar("DiaMensaje")
                                                    Ui.Click(f, "ButtonUnlock")
                                                    Assert.True(f.Visible)
                                                    ' Closing the lock form while it is still locked
                                                    ' leaves it visible.
                                                    f.Close()
                                                    Assert.True(f.Visible)
                                                    Ui.Find(Of TextBox)(f, "PasswordText").Text = "1234"
                                                    Ui.Click(f, "ButtonUnlock")
                                                End Sub)
                   Venta.Boton(v, "ButtonX24")
                   ' The unlock button's caption stands out from the button on the black form.
                   Assert.NotEqual(boton.BackColor.ToArgb(), boton.ForeColor.ToArgb())
                   Assert.True(v.Visible)
                   ' The user who unlocks becomes the current user, and the sell screen's user
                   ' label changes to match.
                   Assert.Equal("1", Programa.P.CurrentUser.id)
                   Assert.StartsWith("Marie", v.LUSUARIO.Text)
                   ' Logged out, then in again.
                   Assert.Equal(antes + 2, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_audit_users")))
               End Sub)
    End Sub

    <Fact>
    Public Sub The_auto_lock_timer_locks_the_screen()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Programa.P.AutoBlockScreen = True
                   ' An interval of 1 turns into a 60000 ms timer, so the setting is counted in
                   ' minutes.
                   Programa.P.AutoBlockScreenInterval = 1
                   Venta.Tocar(v, 1)
                   ' The timer is read from a private field through reflection, since the form
                   ' does not expose it.
                   Dim reloj = DirectCast(v.GetType().GetField("_Timer_BlockScreen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(v), Timer)
                   Assert.True(reloj.Enabled)
                   Assert.Equal(60000, reloj.Interval)
                   ' Auto-lock is switched off before the tick, yet the tick still locks the
                   ' screen. After it the timer is disabled.
                   Programa.P.AutoBlockScreen = False
                   Ui.Expect("DiaUnlockScreen", Sub(f)
                                                    Ui.Find(Of TextBox)(f, "PasswordText").Text = "1234"
                                                    Ui.Click(f, "ButtonUnlock")
                                                End Sub)
                   ' OnTick is invoked through reflection, to fire the timer without waiting a
                   ' minute.
                   reloj.GetType().GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(reloj, {EventArgs.Empty})
                   Assert.False(reloj.Enabled)
                   ' The automatic lock writes one audit row whose message contains
                   ' "Automatiquement".
                   Assert.Equal(1L, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_audit_users WHERE message LIKE '%Automatiquement%'")))
                   Venta.Limpiar(v)
               End Sub)
    End Sub

    <Fact>
    Public Sub The_admin_dialog_reaches_every_admin_form()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Ui.Expect("DiaBackOffice", Sub(f)
                                                  ' Each pair links an admin button with the dialog it
                                                  ' must open. The dialog is closed as soon as it
                                                  ' appears, and its name is recorded for the check.
                                                  For Each pareja In {({"ButtonCertificates", "DiaCertificateWizzard"}), ({"ButtonUserReport", "DiaUserReport"}),
                                                                     ({"ButtonSetUp", "DiaSetUp"}), ({"ButtonPassword", "DiaPasswordChange"}), ({"ButtonBreak", "DiaBreakHHRR"}),
                                                                     ({"ButtonDate", "DiaGetDate"}), ({"ButtonLogo", "DiaImagen"}), ({"ButtonWeb", "DiaPopUpWeb"})}
                                                      Dim abierto As String = Nothing
                                                      ' The logo button shows a message before its dialog,
                                                      ' so that message is answered first.
                                                      If pareja(1) = "DiaImagen" Then Venta.Aceptar("DiaMensaje")
                                                      Ui.Expect(pareja(1), Sub(d)
                                                                              abierto = d.Name
                                                                              d.Close()
                                                                          End Sub)
                                                      Ui.Click(f, pareja(0))
                                                      Assert.Equal(pareja(1), abierto)
                                                  Next
                                                  Ui.Click(f, "Cancel_Button")
                                              End Sub)
                   Venta.Boton(v, "Button5")
                   ' After leaving the admin dialog, the program's connection is still the test
                   ' connection.
                   Assert.Equal(Programa.Conexion, Programa.P.Coneccion)
               End Sub)
    End Sub

    <Fact>
    Public Sub The_admin_password_button_changes_the_current_user_password()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' The current user's old password is valid before the change.
                   Assert.True(Programa.P.CheckUser("4", "4444"))
                   Ui.Expect("DiaBackOffice", Sub(f)
                                                  ' The new password answer is registered before
                                                  ' ButtonPassword opens the change dialog.
                                                  Programa.NuevoPassword("Paul Côté", "5678")
                                                  Ui.Click(f, "ButtonPassword")
                                                  Ui.Click(f, "Cancel_Button")
                                              End Sub)
                   Venta.Boton(v, "Button5")
                   ' The check is given the user, the new password and the old one, to confirm the
                   ' change after the dialog closes.
                   Programa.PasswordCambiado("4", "5678", "4444")
               End Sub)
    End Sub
End Class
