Imports MySql.Data.MySqlClient

''' <summary>
''' Size picker for a product with children: one button per available child of FATHER; the chosen
''' child's product id is returned in Selection.
''' </summary>
Public Class DiaTamano

    ''' <summary>
    ''' The caller sets FATHER, ProductN and Coneccion before showing the form, since Load reads
    ''' them; Selection stays 0 when the dialog is cancelled.
    ''' </summary>
    Public FATHER As Integer
    Public ProductN As String
    Public Coneccion As String
    Public Selection As Integer

    Private Sub DiaTamano_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = ProductN
        ' Children are matched by the products_id inside each row's attributes JSON, compared as
        ' text, and only those whose available value is exactly 'Yes' become buttons, in the order
        ' of their ordered value.
        Dim sql As String = "
                SELECT id,
                       JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.name')),
                       JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.price'))
                  FROM norrelix_products p
                 WHERE JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.products_id')) = @father
                   AND JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.available')) = 'Yes'
                 ORDER BY JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.ordered'))"
        Using cn As New MySqlConnection(Coneccion), cmd As New MySqlCommand(sql, cn)
            ' FATHER is sent as a string because the JSON value it is compared with is unquoted
            ' text.
            cmd.Parameters.AddWithValue("@father", FATHER.ToString)
            Try
                cn.Open()
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim boton As New DevComponents.DotNetBar.ButtonX
                        boton.Size = New Size(180, 80)
                        ' The Tag carries the child's id, which Talla_Click copies into Selection;
                        ' the text shows the name over the formatted price.
                        boton.Tag = Convert.ToInt32(reader.GetDecimal(0))
                        boton.Text = reader.GetString(1) & vbCrLf & NORRELIX_MY_DECIMALFORMAT(reader.GetDecimal(2)) & "$"
                        AddHandler boton.Click, AddressOf Talla_Click
                        FlowLayoutPanel1.Controls.Add(boton)
                    End While
                End Using
            Catch ex As Exception
                ' On a failure the buttons already added stay, and the error is shown and logged
                ' with the query.
                MessageBox.Show("Error: " & ex.Message)
                LOG_RECORD_NORRELIX("Error: " & ex.Message & sql, Me.GetType().FullName.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
            End Try
        End Using
    End Sub

    Private Sub Talla_Click(sender As Object, e As EventArgs)
        Selection = sender.Tag
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
