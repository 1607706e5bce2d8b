''' <summary>
''' Shows a picker built from a database query and reports the user's choice through the public NAME
''' field. On load it reads rows whose JSON attributes mark them as available and adds one clickable
''' black label per row, with an optional logo downloaded from a URL. Clicking a label copies its
''' name into NAME and closes the dialog with OK. The cancel button closes with Cancel and leaves
''' NAME at "OTHER", so callers should check DialogResult before reading it.
''' </summary>
Public Class DiaPaymentTypeEcom

    Public NAME As String = "OTHER"

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DiaPaymentTypeEcom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDynamicControls()
    End Sub

    Private Sub ButtonX8_Click(sender As Object, e As EventArgs)
        NAME = "UBER"
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub LoadDynamicControls()

        Dim sql As String = "
        SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.name')) AS name,
               JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.logo')) AS logo
          FROM norrelix_ecom_companies
         WHERE JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.available'))='Yes'
    "

        Dim data As List(Of Object) = DataBase.GetObjectsFromQuery(sql)

        ' Clearing first keeps a repeated load from adding the same labels twice.
        FlowLayoutPanel1.Controls.Clear()

        ' Crear etiquetas dinámicamente con datos del SQL
        For Each row In data
            ' Rows that do not come back as dictionaries are skipped without a label.
            If TypeOf row Is Dictionary(Of String, Object) Then
                Dim rowDict As Dictionary(Of String, Object) = DirectCast(row, Dictionary(Of String, Object))

                ' A row without a name key shows and returns "Unknown", and a missing logo leaves
                ' the label text-only.
                Dim productName As String = If(rowDict.ContainsKey("name"), CStr(rowDict("name")), "Unknown")
                Dim photoUrl As String = If(rowDict.ContainsKey("logo"), CStr(rowDict("logo")), "")

                Dim label As New Label()

                label.Text = productName
                ' ProductLabel_Click reads the Tag, not the Text, so changing the display text
                ' does not change the returned name.
                label.Tag = productName
                label.Width = 220
                label.Height = 110

                label.Margin = New Padding(10)
                label.BackColor = Color.Black
                label.TextAlign = ContentAlignment.BottomCenter
                label.Font = New Font("Arial", 14, FontStyle.Bold)
                label.ForeColor = Color.White

                If Not String.IsNullOrEmpty(photoUrl) Then
                    Try
                        label.Image = LoadImageFromUrl(photoUrl)
                        label.ImageAlign = ContentAlignment.TopCenter
                    Catch ex As Exception
                    End Try
                End If

                AddHandler label.Click, AddressOf ProductLabel_Click

                ' Agregar la etiqueta al FlowLayoutPanel
                FlowLayoutPanel1.Controls.Add(label)
            End If
        Next
    End Sub


    ' Función para cargar la imagen desde una URL
    Private Function LoadImageFromUrl(url As String) As Image
        Try
            ' The logo value is treated as a relative path and appended to
            ' Principal.PhotoFilePathNorreLix.
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(Principal.PhotoFilePathNorreLix & url)
            Using response As System.Net.WebResponse = request.GetResponse()
                Using stream As IO.Stream = response.GetResponseStream()
                    Using img As Image = Image.FromStream(stream)
                        ' Copying into a new Bitmap keeps the image usable after the stream is
                        ' disposed, since Image.FromStream needs its stream open for as long as
                        ' the image lives.
                        Return New Bitmap(img)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ' Manejo del evento Click en las etiquetas de productos
    Private Sub ProductLabel_Click(sender As Object, e As EventArgs)
        ' Senders that are not labels are ignored.
        Dim clickedLabel As Label = TryCast(sender, Label)

        If clickedLabel IsNot Nothing Then
            NAME = CStr(clickedLabel.Tag)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
