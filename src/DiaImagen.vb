' A dialog for choosing a file path that, when IsImage is set, previews that file as an image and
' closes with an OK or Cancel DialogResult. Callers preset the path with SetPAth before showing it
' and read it back with GetPAth. Load and browsing both try the preview, and Logo's image is
' disposed when replaced or when the form closes.
Imports System.IO

Public Class DiaImagen
    ''' <summary>
    ''' When False, load and browse skip the preview and the not-found message, so the dialog only
    ''' picks a path.
    ''' </summary>
    Public IsImage As Boolean = True
    Private Sub Dialog2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs after any SetPAth call, so a preset path is previewed. An empty or missing path
        ' shows the message only when IsImage is set.
        If Path.Text <> Nothing And File.Exists(Path.Text) And IsImage Then
            Try
                Logo.Image = System.Drawing.Image.FromFile(Path.Text)
            Catch ex As Exception
                Codigos.ShowMensaje(DataBase.GetLabel("msg_Image_not_found", Nothing))
            End Try
        Else
            If IsImage Then Codigos.ShowMensaje(DataBase.GetLabel("msg_Image_not_found", Nothing))
        End If
    End Sub
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Path.Text = OpenFileDialog1.FileName
            If Path.Text <> Nothing And File.Exists(Path.Text) And IsImage Then
                Try
                    ' The old image is disposed only after the new one loads, so a failed load
                    ' keeps the current preview.
                    Dim Previous As System.Drawing.Image = Logo.Image
                    Logo.Image = System.Drawing.Image.FromFile(Path.Text)
                    If Previous IsNot Nothing Then Previous.Dispose()
                Catch ex As Exception
                    Codigos.ShowMensaje(DataBase.GetLabel("msg_Image_not_found", Nothing))
                End Try
            Else
                If IsImage Then Codigos.ShowMensaje(DataBase.GetLabel("msg_Image_not_found", Nothing))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the path text whether the dialog ended with OK or Cancel.
    ''' </summary>
    Public Function GetPAth() As String
        Return Path.Text
    End Function
    Public Sub SetPAth(P As String)
        Path.Text = P
    End Sub

    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub

    Private Sub DiaImagen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Detaching before disposing keeps the picture box from holding a disposed image, and
        ' releases the file lock that FromFile keeps.
        Dim Previous As System.Drawing.Image = Logo.Image
        Logo.Image = Nothing
        If Previous IsNot Nothing Then Previous.Dispose()
    End Sub
End Class
