' Dialog for editing database connection settings: host, user id, password, port and database
' name. On load, if the settings file exists, it reads five lines, each passed through
' desEncriptar, and then calls ProbarConeccion. The test button builds Principal.Coneccion from
' the boxes and calls ProbarConeccion. OK builds the same string, rewrites the file through
' Encriptar and closes with DialogResult.OK.
Imports System.IO

Public Class DiaSetUp

    Public existe As Boolean

    ''' <summary>
    ''' OK is enabled only when host, user id and password are all non-empty; port and database name
    ''' are not checked.
    ''' </summary>
    Private Sub VerificarAceptar()
        If host.Text <> vbNullString And userid.Text <> vbNullString And password.Text <> vbNullString Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False

        End If
    End Sub
    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Comando, nome_pc As String
        If File.Exists(Principal.ConfigConexionFile) Then
            Try
                ' The lines are read in the fixed order user id, password, port, database, host,
                ' which must match the write order in the OK handler.
                Using lector As New StreamReader(Principal.ConfigConexionFile)
                VerificarAceptar()
                userid.Text = desEncriptar(lector.ReadLine())
                password.Text = desEncriptar(lector.ReadLine())
                PORT.Text = desEncriptar(lector.ReadLine())
                ServiceName.Text = desEncriptar(lector.ReadLine())
                host.Text = desEncriptar(lector.ReadLine())
                End Using
                Dim resultado As String = ProbarConeccion()
                ' ProbarConeccion reports success with the string "1"; any other value leaves OK's
                ' state unchanged.
                If resultado = "1" Then

                    nome_pc = System.Environment.MachineName.ToString

                    OK_Button.Enabled = True

                End If
            Catch ex As Exception
                Cancel_Button.Enabled = False
            End Try

        End If

    End Sub

    Private Sub host_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        VerificarAceptar()
    End Sub

    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub ButtonX4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' For example, host "db1" and port "3306" give " server =db1;userid=...;
        ' PORT=3306;database=...".
        Principal.Coneccion = " server =" + host.Text + ";userid=" + userid.Text + ";password=" + password.Text + "; PORT=" + PORT.Text + ";database=" + ServiceName.Text
        ' The file is overwritten with one encrypted value per line, in the order the load handler
        ' reads them back.
        Dim lector As New StreamWriter(Principal.ConfigConexionFile)
        lector.WriteLine(Encriptar(userid.Text))
        lector.WriteLine(Encriptar(password.Text))
        lector.WriteLine(Encriptar(PORT.Text))
        lector.WriteLine(Encriptar(ServiceName.Text))
        lector.WriteLine(Encriptar(host.Text))
        lector.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim nome_pc As String

        nome_pc = System.Environment.MachineName.ToString
        ' Tests the values currently typed without saving them; a success enables OK even if the
        ' port or database box is empty.
        Principal.Coneccion = " server =" + host.Text + ";userid=" + userid.Text + ";password=" + password.Text + "; PORT=" + PORT.Text + ";database=" + ServiceName.Text
        Dim resultado As String = ProbarConeccion()

        If resultado = "1" Then
            ShowMensaje("Test Satisfactory")

            nome_pc = System.Environment.MachineName.ToString

            OK_Button.Enabled = True


        Else
            ShowMensaje("ERROR CONNECTING")
        End If

    End Sub
End Class
