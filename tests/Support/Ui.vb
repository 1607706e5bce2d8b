Imports System.Threading

''' <summary>
''' Runs the program on one UI thread, as it runs for a user (the default form instances belong to
''' the thread that made them), and answers its dialogs: each expected dialog is found among the
''' open forms by name and handled by the test's action, posted to it as a click would be.
''' </summary>
Public Module Ui
    ''' <summary>
    ''' The one UI thread, made by the first Start and reused by every later Run; Nothing until
    ''' then.
    ''' </summary>
    Private hilo As Thread
    ''' <summary>
    ''' A hidden control created on the UI thread; Invoke on it from the test thread or the watcher
    ''' runs code on that thread.
    ''' </summary>
    Private marshal As Control
    ''' <summary>
    ''' Expected dialogs in the order they should appear, each with its action and whether it is
    ''' optional. The test thread, the UI thread and the watcher all touch it, so every access locks
    ''' it. The same lock also guards inesperados and posiciones.
    ''' </summary>
    Private ReadOnly esperas As New List(Of Tuple(Of String, Action(Of Form), Boolean))
    ''' <summary>
    ''' Dialogs that stayed unmatched too long and were closed; Run reports them after the work
    ''' returns.
    ''' </summary>
    Private ReadOnly inesperados As New List(Of String)
    ' Dialogs expected from inside an action come before the ones expected earlier.
    Private ReadOnly posiciones As New List(Of Integer)

    Private Sub Start()
        If hilo IsNot Nothing Then Return
        ' Start waits on this until the control's handle exists. Without the wait, marshal.Invoke
        ' could be called before there is a window to marshal to.
        Dim listo As New ManualResetEvent(False)
        hilo = New Thread(Sub()
                              marshal = New Control()
                              marshal.CreateControl()
                              ' Reading Handle forces the window to be created on this thread,
                              ' which ties Invoke to this thread.
                              Dim h = marshal.Handle
                              listo.Set()
                              ' A message loop with no main form keeps the thread alive for the
                              ' whole process; each ShowDialog runs a nested loop inside it.
                              Application.Run()
                          End Sub)
        ' WinForms controls must run on a single-threaded apartment.
        hilo.SetApartmentState(ApartmentState.STA)
        ' A background thread lets the test process exit although its loop never ends.
        hilo.IsBackground = True
        hilo.Start()
        listo.WaitOne()
        ' The watcher is started once, alongside the UI thread, and polls for the rest of the
        ' process.
        Dim vigia As New Thread(AddressOf Vigilar) With {.IsBackground = True}
        vigia.Start()
    End Sub

    ''' <summary>Runs work on the UI thread; its exception fails the test.</summary>
    Public Sub Run(work As Action)
        Start()
        ' Expectations a previous run left unused are dropped here, not reported, so they cannot
        ' answer this run's dialogs.
        SyncLock esperas
            esperas.Clear()
            inesperados.Clear()
        End SyncLock
        Dim fallo As Exception = Nothing
        ' Invoke blocks the test thread until work returns, including every modal dialog work
        ' opens; the watcher answers those dialogs meanwhile.
        marshal.Invoke(Sub()
                           Try
                               work()
                           Catch ex As Exception
                               fallo = ex
                           End Try
                       End Sub)
        ' The exception is caught on the UI thread and rethrown here with its full text, so the
        ' UI-side stack shows in the test failure.
        If fallo IsNot Nothing Then Throw New Exception("UI: " & fallo.ToString(), fallo)
        SyncLock esperas
            ' This check runs even when work succeeded: a dialog the watcher had to close still
            ' fails the run.
            If inesperados.Count > 0 Then Throw New Exception("Unexpected dialogs: " & String.Join(", ", inesperados))
        End SyncLock
    End Sub

    ''' <summary>The next dialog named formName gets action (called on the UI thread).</summary>
    Public Sub Expect(formName As String, action As Action(Of Form), Optional opcional As Boolean = False)
        SyncLock esperas
            ' While an action runs, posiciones holds an insert cursor for it. For example, with
            ' esperas = [A, B], matching A leaves [B] and pushes cursor 0. Expect C inside A's
            ' action gives [C, B] with cursor 1, then Expect D gives [C, D, B]. Math.Min keeps the
            ' cursor inside the list after removals.
            If posiciones.Count > 0 Then
                Dim i As Integer = Math.Min(posiciones.Last(), esperas.Count)
                esperas.Insert(i, Tuple.Create(formName, action, opcional))
                posiciones(posiciones.Count - 1) = i + 1
            Else
                ' From test code, outside any action, expectations queue in call order.
                esperas.Add(Tuple.Create(formName, action, opcional))
            End If
        End SyncLock
    End Sub

    Public Sub ExpectOk(formName As String)
        Expect(formName, Sub(f) Click(f, "OK_Button"))
    End Sub

    ''' <summary>Clicks the named control of the form, as a user would.</summary>
    Public Sub Click(form As Control, name As String)
        ' Find searches every descendant; First throws when no control has the name, which fails
        ' the action.
        Click(form.Controls.Find(name, True).First())
    End Sub

    Public Sub Click(c As Control)
        ' The protected OnClick is called through reflection, so Click handlers run without mouse
        ' input or a visible window.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Sub MouseClick(c As Control)
        ' Raises MouseClick with the left button, one click, at point (1,1), for handlers that
        ' listen to MouseClick rather than Click.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    Public Function Find(Of T As Control)(form As Control, name As String) As T
        ' DirectCast throws when the found control is not a T.
        Return DirectCast(form.Controls.Find(name, True).First(), T)
    End Function

    ''' <summary>The texts a dialog shows, for the failure message.</summary>
    Private Function Textos(c As Control) As IEnumerable(Of String)
        Dim propios As New List(Of String)
        For Each nombreCampo In {"Message", "Mensaje"}
            ' GetField without binding flags finds only public fields, so a dialog's public
            ' Message or Mensaje field is added to the failure text.
            Dim f = c.GetType().GetField(nombreCampo)
            If f IsNot Nothing Then propios.Add(Convert.ToString(f.GetValue(c)))
        Next
        If c.Text <> "" Then propios.Add(c.Text)
        ' Recurses into child controls, so the failure message holds every text the dialog shows.
        Return propios.Concat(c.Controls.Cast(Of Control).SelectMany(Function(h) Textos(h)))
    End Function

    Private Sub Vigilar()
        Dim visto As Form = Nothing
        ' Time the current dialog was first seen; an unmatched dialog gets 8 seconds before it is
        ' closed.
        Dim desde As DateTime = DateTime.Now
        Do
            Thread.Sleep(150)
            ' An exception during a poll is ignored, and the next poll tries again.
            Try
                marshal.Invoke(Sub()
                                   ' The last visible modal form in OpenForms is taken as the
                                   ' innermost open dialog.
                                   Dim abierto As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                   If abierto Is Nothing Then
                                       visto = Nothing
                                       Return
                                   End If
                                   If abierto IsNot visto Then
                                       visto = abierto
                                       desde = DateTime.Now
                                   End If
                                   ' A dialog whose Name is empty is matched by its type name.
                                   Dim nombre As String = If(abierto.Name <> "", abierto.Name, abierto.GetType().Name)
                                   SyncLock esperas
                                       ' Optional dialogs (those that may close by themselves) are
                                       ' skipped when a later expected one shows up.
                                       Dim i As Integer = 0
                                       ' Optional expectations that do not match are passed over,
                                       ' but the scan stops at the first required one. With
                                       ' [DiaRecibo (optional), X] and X open, i becomes 1 and
                                       ' both are consumed. With a required mismatch first, i
                                       ' stays 0, nothing matches, and the dialog waits.
                                       While i < esperas.Count AndAlso esperas(i).Item1 <> nombre AndAlso esperas(i).Item3
                                           i += 1
                                       End While
                                       If i < esperas.Count AndAlso esperas(i).Item1 = nombre Then
                                           Dim accion = esperas(i).Item2
                                           ' Everything up to the match is dropped, including any
                                           ' optional entries passed over.
                                           esperas.RemoveRange(0, i + 1)
                                           For k = 0 To posiciones.Count - 1
                                               ' Each cursor shifts down by the number of removed
                                               ' entries, never below 0.
                                               posiciones(k) = Math.Max(0, posiciones(k) - (i + 1))
                                           Next
                                           ' The action is posted rather than run inside this
                                           ' Invoke. It therefore runs from the dialog's own loop
                                           ' and may open nested modal dialogs, which later polls
                                           ' can still answer. Its cursor starts at 0, so dialogs
                                           ' it expects go first.
                                           abierto.BeginInvoke(Sub()
                                                                   SyncLock esperas
                                                                       posiciones.Add(0)
                                                                   End SyncLock
                                                                   Try
                                                                       accion(abierto)
                                                                   Finally
                                                                       SyncLock esperas
                                                                           ' The cursor is popped even when the action throws.
                                                                           posiciones.RemoveAt(posiciones.Count - 1)
                                                                       End SyncLock
                                                                   End Try
                                                               End Sub)
                                           ' Cleared so that, if the dialog is still open at the
                                           ' next poll, it is timed afresh.
                                           visto = Nothing
                                       ElseIf (DateTime.Now - desde).TotalSeconds > 8 Then
                                           ' An unmatched dialog is recorded with its name,
                                           ' caption and texts, and closed so the work can go on;
                                           ' Run then fails.
                                           inesperados.Add(nombre & " " & abierto.Text & " " & String.Join(" ", Textos(abierto)))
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
