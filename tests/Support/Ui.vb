Imports System.Threading

''' <summary>
''' Runs the program on one UI thread, as it runs for a user (the default form instances belong to
''' the thread that made them), and answers its dialogs: each expected dialog is found among the
''' open forms by name and handled by the test's action, posted to it as a click would be.
''' </summary>
Public Module Ui
    Private hilo As Thread
    Private marshal As Control
    Private ReadOnly esperas As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly inesperados As New List(Of String)

    Private Sub Start()
        If hilo IsNot Nothing Then Return
        Dim listo As New ManualResetEvent(False)
        hilo = New Thread(Sub()
                              marshal = New Control()
                              marshal.CreateControl()
                              Dim h = marshal.Handle
                              listo.Set()
                              Application.Run()
                          End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
        listo.WaitOne()
        Dim vigia As New Thread(AddressOf Vigilar) With {.IsBackground = True}
        vigia.Start()
    End Sub

    ''' <summary>Runs work on the UI thread; its exception fails the test.</summary>
    Public Sub Run(work As Action)
        Start()
        SyncLock esperas
            esperas.Clear()
            inesperados.Clear()
        End SyncLock
        Dim fallo As Exception = Nothing
        marshal.Invoke(Sub()
                           Try
                               work()
                           Catch ex As Exception
                               fallo = ex
                           End Try
                       End Sub)
        If fallo IsNot Nothing Then Throw New Exception("UI: " & fallo.ToString(), fallo)
        SyncLock esperas
            If inesperados.Count > 0 Then Throw New Exception("Unexpected dialogs: " & String.Join(", ", inesperados))
        End SyncLock
    End Sub

    ''' <summary>The next dialog named formName gets action (called on the UI thread).</summary>
    Public Sub Expect(formName As String, action As Action(Of Form))
        SyncLock esperas
            esperas.Enqueue(New KeyValuePair(Of String, Action(Of Form))(formName, action))
        End SyncLock
    End Sub

    Public Sub ExpectOk(formName As String)
        Expect(formName, Sub(f) Click(f, "OK_Button"))
    End Sub

    ''' <summary>Clicks the named control of the form, as a user would.</summary>
    Public Sub Click(form As Control, name As String)
        Click(form.Controls.Find(name, True).First())
    End Sub

    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Function Find(Of T As Control)(form As Control, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).First(), T)
    End Function

    Private Sub Vigilar()
        Dim visto As Form = Nothing
        Dim desde As DateTime = DateTime.Now
        Do
            Thread.Sleep(150)
            Try
                marshal.Invoke(Sub()
                                   Dim abierto As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                   If abierto Is Nothing Then
                                       visto = Nothing
                                       Return
                                   End If
                                   If abierto IsNot visto Then
                                       visto = abierto
                                       desde = DateTime.Now
                                   End If
                                   Dim nombre As String = If(abierto.Name <> "", abierto.Name, abierto.GetType().Name)
                                   SyncLock esperas
                                       If esperas.Count > 0 AndAlso esperas.Peek().Key = nombre Then
                                           Dim accion = esperas.Dequeue().Value
                                           abierto.BeginInvoke(Sub() accion(abierto))
                                           visto = Nothing
                                       ElseIf (DateTime.Now - desde).TotalSeconds > 8 Then
                                           inesperados.Add(nombre & " " & abierto.Text & " " & String.Join(" ", abierto.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                           abierto.BeginInvoke(Sub() abierto.Close())
                                           visto = Nothing
                                       End If
                                   End SyncLock
                               End Sub)
            Catch
            End Try
        Loop
    End Sub
End Module
