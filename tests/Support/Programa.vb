Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' The program as a user starts it: the back-office stand-in running, a connection file, Principal
''' shown and user 1 logged in. Also direct reads of the database for the checks.
''' </summary>
Public Module Programa
    ''' <summary>
    ''' Without NORROLIO_ROOT, the root is taken four folders above the test binaries' directory.
    ''' </summary>
    Public ReadOnly Raiz As String = If(Environment.GetEnvironmentVariable("NORROLIO_ROOT"), Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..")))
    Public ReadOnly RunDir As String = If(Environment.GetEnvironmentVariable("NORROLIO_RUN_DIR"), "/tmp/norrolio-run")
    Public ReadOnly PuertoBase As String = If(Environment.GetEnvironmentVariable("NORROLIO_DB_PORT"), "3307")
    Public ReadOnly PuertoBackOffice As String = If(Environment.GetEnvironmentVariable("NORROLIO_BO_PORT"), "8077")
    ''' <summary>
    ''' This is the test database on the given port. Valor and Ejecutar connect with this string.
    ''' </summary>
    Public ReadOnly Conexion As String = "userid=norrolio;password=norrolio;server=127.0.0.1;PORT=" & PuertoBase & ";database=norrolio;Connection Timeout=300"
    Private backOffice As Process
    Private iniciado As Boolean

    Public ReadOnly Property P As Norrolio.Principal
        Get
            ' This is the default instance of Principal, so every test works on the one main form.
            Return Norrolio.My.MyProject.Forms.Principal
        End Get
    End Property

    ''' <summary>Starts the program once (call on the UI thread).</summary>
    Public Sub Iniciar()
        ' Start-up runs once per process; later calls reuse the logged-in main form.
        If iniciado Then Return
        IniciarBackOffice()
        Dim archivo As String = Path.Combine(RunDir, "ConfigConexion.txt")
        Using w As New StreamWriter(archivo)
            ' Each value is written on its own line, encrypted with the program's own routine, so
            ' the program reads the file as it reads any connection file.
            For Each dato In {"norrolio", "norrolio", PuertoBase, "norrolio", "127.0.0.1"}
                w.WriteLine(Norrolio.Codigos.Encriptar(dato))
            Next
        End Using
        P.ConfigConexionFile = archivo
        P.Show()
        ' A failed login stops everything here, rather than leaving tests on a logged-out form.
        If Not P.Login("1", "1234") Then Throw New Exception("login failed")
        iniciado = True
    End Sub

    Public ReadOnly Property BackOfficeData As String
        Get
            Return Path.Combine(RunDir, "backoffice-tests", "data.json")
        End Get
    End Property

    Private Sub IniciarBackOffice()
        If BackOfficeResponde() Then Return
        Dim carpeta As String = Path.GetDirectoryName(BackOfficeData)
        Directory.CreateDirectory(carpeta)
        ' The seed data overwrites any earlier copy, so payments added by tests do not carry over.
        File.Copy(Path.Combine(Raiz, "stubs", "BackOffice", "data.json"), BackOfficeData, True)
        Dim exe As String = Path.Combine(Raiz, "stubs", "BackOffice", "bin", "Debug", "net48", "BackOffice.exe")
        ' bash exec replaces itself with mono, so the started process is the server. It gets the
        ' port, the data file and the photos folder, and its output goes to backoffice.log.
        backOffice = Process.Start(New ProcessStartInfo("bash", "-c ""exec mono '" & exe & "' " & PuertoBackOffice & " '" & BackOfficeData & "' '" & Path.Combine(carpeta, "photos") & "' >'" & Path.Combine(carpeta, "backoffice.log") & "' 2>&1""") With {.UseShellExecute = False})
        ' The server is killed when the test process exits.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not backOffice.HasExited Then backOffice.Kill()
        ' There are up to 50 tries 200 ms apart, about 10 seconds. If the server still does not
        ' answer, Iniciar goes on.
        For i = 1 To 50
            If BackOfficeResponde() Then Return
            Threading.Thread.Sleep(200)
        Next
    End Sub

    ''' <summary>
    ''' Any error from the request, whether a refused connection or an HTTP error status, counts as
    ''' not responding.
    ''' </summary>
    Private Function BackOfficeResponde() As Boolean
        Try
            Using c As New Net.WebClient()
                c.DownloadString("http://127.0.0.1:" & PuertoBackOffice & "/apps/norrelix/api/contacts/getall?access_token=x")
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Answers DiaPasswordChange, which must name the user, with the new password typed twice.</summary>
    Public Sub NuevoPassword(nombre As String, valor As String)
        Ui.Expect("DiaPasswordChange", Sub(f)
                                           Assert.Equal(nombre, Ui.Find(Of Label)(f, "Label1").Text)
                                           Ui.Find(Of TextBox)(f, "TextBox2").Text = valor
                                           Ui.Find(Of TextBox)(f, "TextBox3").Text = valor
                                           Ui.Click(f, "ButtonX2")
                                       End Sub)
    End Sub

    ''' <summary>
    ''' After a change the new password logs in with no expiry prompt and the old one is refused;
    ''' user 1 is current again at the end.
    ''' </summary>
    Public Sub PasswordCambiado(usuario As String, nuevo As String, viejo As String)
        Assert.True(P.CheckUser(usuario, nuevo))
        ' The expiry flag in the user's JSON attributes is back to No.
        Assert.Equal("No", Valor("SELECT JSON_VALUE(attributes, '$.password_expired') FROM system_users WHERE id = @p0", usuario))
        Ui.Expect("DiaMensaje", Sub(f) Ui.Click(f, "ButtonX1"))
        Assert.False(P.CheckUser(usuario, viejo))
        ' User 1 logs in again so later tests run as that user.
        Assert.True(P.CheckUser("1", "1234"))
    End Sub

    ''' <summary>One value read from the database.</summary>
    Public Function Valor(sql As String, ParamArray parametros() As Object) As Object
        ' Parameters are named @p0, @p1 … in argument order. A new connection is opened and
        ' disposed on each call.
        Using cn As New MySqlConnection(Conexion), cmd As New MySqlCommand(sql, cn)
            For i = 0 To parametros.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Ejecutar(sql As String, ParamArray parametros() As Object)
        Using cn As New MySqlConnection(Conexion), cmd As New MySqlCommand(sql, cn)
            For i = 0 To parametros.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
